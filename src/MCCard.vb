' Mother coil sticker, a quarter of an A4 page: one per mother coil that procedure UP_MCCARD
' returns for the range, read over OLE DB.
Public Class MCCard
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' 282 is a quarter of A4's 1169 less the 20 top and bottom margins; the third line of fields
    ''' ends at 10 + 88 × 2 + 20 + 60 = 266, inside the band.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents UP_MCCARD As System.Data.DataTable

    Public Sub New(ByVal matNoFrom As String, ByVal matNoTo As String, ByVal conStr As String)
        MyBase.New()
        InitializeComponent()
        Me.OleDbConnection1.ConnectionString = conStr
        Me.OleDbSelectCommand1.Parameters(0).Value = matNoFrom
        Me.OleDbSelectCommand1.Parameters(1).Value = matNoTo
        ' Runs only after the connection string and both range ends are set above, since Fill
        ' opens the connection and passes the parameters as they stand.
        Me.OleDbDataAdapter1.Fill(Me.UP_MCCARD)
    End Sub

    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.UP_MCCARD = New System.Data.DataTable("UP_MCCARD")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "[UP_MCCARD]"
        Me.OleDbSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_matNoFrom", System.Data.OleDb.OleDbType.VarChar, 60))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_matNoTo", System.Data.OleDb.OleDbType.VarChar, 60))
        '
        'Detail: each field's value under its caption, two fields to a line
        '
        Me.Detail.Height = 282
        Dim fields As String() = {"MAT_NO", "COIL NO.", "MATERIAL SPEC", "SIZE", "REMAIN_WT", "WH_CODE"}
        For i As Integer = 0 To fields.Length - 1
            Dim caption As New DevExpress.XtraReports.UI.XRLabel
            Dim value As New DevExpress.XtraReports.UI.XRLabel
            caption.Text = fields(i).Replace("_", " ")
            caption.Font = New System.Drawing.Font("Tahoma", 8.0!)
            caption.Location = New System.Drawing.Point(10 + 390 * (i Mod 2), 10 + 88 * (i \ 2))
            caption.Size = New System.Drawing.Size(380, 20)
            value.DataBindings.Add("Text", Nothing, "UP_MCCARD." & fields(i))
            value.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
            value.Location = New System.Drawing.Point(caption.Location.X, caption.Location.Y + 20)
            value.Size = New System.Drawing.Size(380, 60)
            Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRLabel() {caption, value})
        Next
        '
        'MCCard
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.DataSource = Me.UP_MCCARD
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    End Sub
End Class
