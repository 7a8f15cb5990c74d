' Packing card, an eighth of an A4 page, eight to a page: the packs of PackingCard, read over
' SqlClient.
Public Class PackingCard18
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' 141 is an eighth of A4's 1129 between margins; the fifth field of a line ends at 8 + 157 × 4
    ''' + 150 = 786, just inside the 787 width, and the fourth line ends at 4 + 33 × 3 + 11 + 20 =
    ''' 134.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet21 As Packing_Card.DataSet2

    Public Sub New(ByVal packNoFrom As String, ByVal packNoTo As String, ByVal conStr As String)
        MyBase.New()
        InitializeComponent()
        Me.SqlConnection1.ConnectionString = conStr
        Me.SqlSelectCommand1.Parameters(0).Value = packNoFrom
        Me.SqlSelectCommand1.Parameters(1).Value = packNoTo
        Me.SqlDataAdapter1.Fill(Me.DataSet21.UP_CSR026)
    End Sub

    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.DataSet21 = New Packing_Card.DataSet2
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "[UP_CSR026]"
        Me.SqlSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_packNoFrom", System.Data.SqlDbType.VarChar, 60))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_packNoTo", System.Data.SqlDbType.VarChar, 60))
        '
        'Detail: each field's value under its caption, five fields to a line
        '
        Me.Detail.Height = 141
        Dim fields As String() = {"PACK_NO", "CUST_CODE", "CUST_NAME", "P/O NO.", "CONTRACT_NO", "COIL NO.", "PART_CODE", "PART_NO", "PART_NAME", "MATERIAL SPEC", "SIZE", "M/C", "REMAIN_QTY", "REMAIN_WT", "WH_CODE", "IN_MC", "ST_AREA"}
        For i As Integer = 0 To fields.Length - 1
            Dim caption As New DevExpress.XtraReports.UI.XRLabel
            Dim value As New DevExpress.XtraReports.UI.XRLabel
            caption.Text = fields(i).Replace("_", " ")
            caption.Font = New System.Drawing.Font("Tahoma", 5.0!)
            caption.Location = New System.Drawing.Point(8 + 157 * (i Mod 5), 4 + 33 * (i \ 5))
            caption.Size = New System.Drawing.Size(150, 11)
            value.DataBindings.Add("Text", Nothing, "UP_CSR026." & fields(i))
            value.Font = New System.Drawing.Font("Tahoma", 7.0!)
            value.Location = New System.Drawing.Point(caption.Location.X, caption.Location.Y + 11)
            value.Size = New System.Drawing.Size(150, 20)
            Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRLabel() {caption, value})
        Next
        '
        'PackingCard18
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.DataMember = "UP_CSR026"
        Me.DataSource = Me.DataSet21
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    End Sub
End Class
