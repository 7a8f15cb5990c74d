' Packing card, a quarter of an A4 page, four to a page: one card per pack that procedure
' UP_CSR026 returns for the range, read over OLE DB.
Public Class PackingCard
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Same 282 band as MCCard; the 17 fields at three a line take six lines, the last ending at 8
    ''' + 44 × 5 + 14 + 24 = 266.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Fill matches result columns to DataSet2's by name, so a result column named otherwise is
    ''' added beside them and the bound column stays empty.
    ''' </summary>
    Friend WithEvents DataSet21 As Packing_Card.DataSet2

    Public Sub New(ByVal packNoFrom As String, ByVal packNoTo As String, ByVal conStr As String)
        MyBase.New()
        InitializeComponent()
        Me.OleDbConnection1.ConnectionString = conStr
        Me.OleDbSelectCommand1.Parameters(0).Value = packNoFrom
        Me.OleDbSelectCommand1.Parameters(1).Value = packNoTo
        Me.OleDbDataAdapter1.Fill(Me.DataSet21.UP_CSR026)
    End Sub

    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DataSet21 = New Packing_Card.DataSet2
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "[UP_CSR026]"
        Me.OleDbSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_packNoFrom", System.Data.OleDb.OleDbType.VarChar, 60))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_packNoTo", System.Data.OleDb.OleDbType.VarChar, 60))
        '
        'Detail: each field's value under its caption, three fields to a line
        '
        Me.Detail.Height = 282
        Dim fields As String() = {"PACK_NO", "CUST_CODE", "CUST_NAME", "P/O NO.", "CONTRACT_NO", "COIL NO.", "PART_CODE", "PART_NO", "PART_NAME", "MATERIAL SPEC", "SIZE", "M/C", "REMAIN_QTY", "REMAIN_WT", "WH_CODE", "IN_MC", "ST_AREA"}
        For i As Integer = 0 To fields.Length - 1
            Dim caption As New DevExpress.XtraReports.UI.XRLabel
            Dim value As New DevExpress.XtraReports.UI.XRLabel
            caption.Text = fields(i).Replace("_", " ")
            caption.Font = New System.Drawing.Font("Tahoma", 6.0!)
            caption.Location = New System.Drawing.Point(10 + 260 * (i Mod 3), 8 + 44 * (i \ 3))
            caption.Size = New System.Drawing.Size(250, 14)
            value.DataBindings.Add("Text", Nothing, "UP_CSR026." & fields(i))
            value.Location = New System.Drawing.Point(caption.Location.X, caption.Location.Y + 14)
            value.Size = New System.Drawing.Size(250, 24)
            Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRLabel() {caption, value})
        Next
        '
        'PackingCard
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.DataMember = "UP_CSR026"
        Me.DataSource = Me.DataSet21
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    End Sub
End Class
