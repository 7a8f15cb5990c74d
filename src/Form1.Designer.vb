Partial Public Class Form1

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DataSet21 As Packing_Card.DataSet2
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataSet11 As Packing_Card.DataSet1
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colLOGO_ID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLOGO_NAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLOGO_DESC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colLOGO_IMG As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PackNoFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatNoFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PackNoTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MatNoTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DataSet21 = New Packing_Card.DataSet2
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PackNoTo = New DevExpress.XtraEditors.TextEdit
        Me.PackNoFrom = New DevExpress.XtraEditors.TextEdit
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.MatNoTo = New DevExpress.XtraEditors.TextEdit
        Me.MatNoFrom = New DevExpress.XtraEditors.TextEdit
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet11 = New Packing_Card.DataSet1
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colLOGO_ID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colLOGO_NAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colLOGO_DESC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colLOGO_IMG = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.LogoAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        CType(Me.DataSet21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PackNoTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PackNoFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.MatNoTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatNoFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(200, 128)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(168, 32)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "พิมพ์ ขนาด 1/4"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "UP_CSR026", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_CODE", "CUST_CODE"), New System.Data.Common.DataColumnMapping("PACK_NO", "PACK_NO"), New System.Data.Common.DataColumnMapping("P/O NO.", "P/O NO."), New System.Data.Common.DataColumnMapping("CONTRACT_NO", "CONTRACT_NO"), New System.Data.Common.DataColumnMapping("COIL NO.", "COIL NO."), New System.Data.Common.DataColumnMapping("PART_CODE", "PART_CODE"), New System.Data.Common.DataColumnMapping("MATERIAL SPEC", "MATERIAL SPEC"), New System.Data.Common.DataColumnMapping("M/C", "M/C"), New System.Data.Common.DataColumnMapping("SIZE", "SIZE"), New System.Data.Common.DataColumnMapping("REMAIN_QTY", "REMAIN_QTY"), New System.Data.Common.DataColumnMapping("WH_CODE", "WH_CODE"), New System.Data.Common.DataColumnMapping("REMAIN_WT", "REMAIN_WT"), New System.Data.Common.DataColumnMapping("IN_MC", "IN_MC"), New System.Data.Common.DataColumnMapping("ST_AREA", "ST_AREA"), New System.Data.Common.DataColumnMapping("PART_NO", "PART_NO"), New System.Data.Common.DataColumnMapping("PART_NAME", "PART_NAME")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "[UP_CSR026]"
        Me.OleDbSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@RETURN_VALUE", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_packNoFrom", System.Data.OleDb.OleDbType.VarChar, 60))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("@p_packNoTo", System.Data.OleDb.OleDbType.VarChar, 60))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("Default").ConnectionString
        '
        'DataSet21
        '
        Me.DataSet21.DataSetName = "DataSet2"
        Me.DataSet21.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage3)
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 56)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(632, 560)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.Label3)
        Me.XtraTabPage1.Controls.Add(Me.Label2)
        Me.XtraTabPage1.Controls.Add(Me.Label1)
        Me.XtraTabPage1.Controls.Add(Me.PackNoTo)
        Me.XtraTabPage1.Controls.Add(Me.PackNoFrom)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton5)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(628, 535)
        Me.XtraTabPage1.Text = "PACKING CARD"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(104, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ถึงหมายเลข"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(96, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "แพ็คหมายเลข"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(200, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "โปรแกรมพิมพ์ใบ PACKING CARD"
        '
        'PackNoTo
        '
        Me.PackNoTo.EditValue = ""
        Me.PackNoTo.Location = New System.Drawing.Point(200, 96)
        Me.PackNoTo.Name = "PackNoTo"
        Me.PackNoTo.Size = New System.Drawing.Size(168, 20)
        Me.PackNoTo.TabIndex = 2
        '
        'PackNoFrom
        '
        Me.PackNoFrom.EditValue = ""
        Me.PackNoFrom.Location = New System.Drawing.Point(200, 64)
        Me.PackNoFrom.Name = "PackNoFrom"
        Me.PackNoFrom.Size = New System.Drawing.Size(168, 20)
        Me.PackNoFrom.TabIndex = 1
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(200, 168)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(168, 32)
        Me.SimpleButton5.TabIndex = 0
        Me.SimpleButton5.Text = "พิมพ์ ขนาด 1/8"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.Label4)
        Me.XtraTabPage2.Controls.Add(Me.Label5)
        Me.XtraTabPage2.Controls.Add(Me.Label6)
        Me.XtraTabPage2.Controls.Add(Me.MatNoTo)
        Me.XtraTabPage2.Controls.Add(Me.MatNoFrom)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(628, 535)
        Me.XtraTabPage2.Text = "MOTHER COIL CARD"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(96, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "ถึงหมายเลข"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "MC หมายเลข"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(192, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(408, 32)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "โปรแกรมพิมพ์สติกเกอร์ติด MOTHER COIL"
        '
        'MatNoTo
        '
        Me.MatNoTo.EditValue = ""
        Me.MatNoTo.Location = New System.Drawing.Point(192, 136)
        Me.MatNoTo.Name = "MatNoTo"
        Me.MatNoTo.Size = New System.Drawing.Size(168, 20)
        Me.MatNoTo.TabIndex = 8
        '
        'MatNoFrom
        '
        Me.MatNoFrom.EditValue = ""
        Me.MatNoFrom.Location = New System.Drawing.Point(192, 104)
        Me.MatNoFrom.Name = "MatNoFrom"
        Me.MatNoFrom.Size = New System.Drawing.Size(168, 20)
        Me.MatNoFrom.TabIndex = 7
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(192, 168)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.TabIndex = 6
        Me.SimpleButton4.Text = "พิมพ์"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton3)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton2)
        Me.XtraTabPage3.Controls.Add(Me.GridControl1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisible = False
        Me.XtraTabPage3.Size = New System.Drawing.Size(628, 535)
        Me.XtraTabPage3.Text = "SPEC LOGO MANAGER"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(424, 536)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "ยกเลิก"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(328, 536)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "บันทึก"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.DataSet11.CS_SPEC_LOGO
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(136, 24)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(456, 496)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.ActiveFilterEnabled = False
        Me.AdvBandedGridView1.BandPanelRowHeight = 0
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2})
        Me.AdvBandedGridView1.ColumnPanelRowHeight = 0
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colLOGO_ID, Me.colLOGO_NAME, Me.colLOGO_DESC, Me.colLOGO_IMG})
        Me.AdvBandedGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(428, 313, 214, 212)
        Me.AdvBandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.AdvBandedGridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.AdvBandedGridView1.OptionsView.ShowColumnHeaders = False
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        Me.AdvBandedGridView1.PreviewFieldName = "LOGO_ID"
        Me.AdvBandedGridView1.RowHeight = 5
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "DETAIL"
        Me.GridBand1.Columns.Add(Me.colLOGO_ID)
        Me.GridBand1.Columns.Add(Me.colLOGO_NAME)
        Me.GridBand1.Columns.Add(Me.colLOGO_DESC)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 368
        '
        'colLOGO_ID
        '
        Me.colLOGO_ID.Caption = "หมายเลข"
        Me.colLOGO_ID.FieldName = "LOGO_ID"
        Me.colLOGO_ID.Name = "colLOGO_ID"
        Me.colLOGO_ID.OptionsColumn.ShowCaption = False
        Me.colLOGO_ID.OptionsFilter.AllowAutoFilter = False
        Me.colLOGO_ID.OptionsFilter.AllowFilter = False
        Me.colLOGO_ID.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.colLOGO_ID.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.colLOGO_ID.Visible = True
        Me.colLOGO_ID.Width = 169
        '
        'colLOGO_NAME
        '
        Me.colLOGO_NAME.Caption = "ชื่อโลโก"
        Me.colLOGO_NAME.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colLOGO_NAME.FieldName = "LOGO_NAME"
        Me.colLOGO_NAME.Name = "colLOGO_NAME"
        Me.colLOGO_NAME.OptionsColumn.ShowCaption = False
        Me.colLOGO_NAME.OptionsFilter.AllowAutoFilter = False
        Me.colLOGO_NAME.OptionsFilter.AllowFilter = False
        Me.colLOGO_NAME.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.colLOGO_NAME.Visible = True
        Me.colLOGO_NAME.Width = 199
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colLOGO_DESC
        '
        Me.colLOGO_DESC.AutoFillDown = True
        Me.colLOGO_DESC.Caption = "คำอธิบาย"
        Me.colLOGO_DESC.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colLOGO_DESC.FieldName = "LOGO_DESC"
        Me.colLOGO_DESC.Name = "colLOGO_DESC"
        Me.colLOGO_DESC.OptionsColumn.ShowCaption = False
        Me.colLOGO_DESC.OptionsFilter.AllowAutoFilter = False
        Me.colLOGO_DESC.OptionsFilter.AllowFilter = False
        Me.colLOGO_DESC.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.colLOGO_DESC.RowCount = 2
        Me.colLOGO_DESC.RowIndex = 1
        Me.colLOGO_DESC.Visible = True
        Me.colLOGO_DESC.Width = 368
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "IMAGE"
        Me.GridBand2.Columns.Add(Me.colLOGO_IMG)
        Me.GridBand2.Name = "GridBand2"
        '
        'colLOGO_IMG
        '
        Me.colLOGO_IMG.Caption = "รูปโลโก"
        Me.colLOGO_IMG.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colLOGO_IMG.FieldName = "LOGO_IMG"
        Me.colLOGO_IMG.Name = "colLOGO_IMG"
        Me.colLOGO_IMG.OptionsColumn.FixedWidth = True
        Me.colLOGO_IMG.OptionsColumn.ShowCaption = False
        Me.colLOGO_IMG.OptionsFilter.AllowAutoFilter = False
        Me.colLOGO_IMG.OptionsFilter.AllowFilter = False
        Me.colLOGO_IMG.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.colLOGO_IMG.RowCount = 3
        Me.colLOGO_IMG.Visible = True
        Me.colLOGO_IMG.Width = 70
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'LogoAdapter
        '
        Me.LogoAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.LogoAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.LogoAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.LogoAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CS_SPEC_LOGO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LOGO_ID", "LOGO_ID"), New System.Data.Common.DataColumnMapping("LOGO_NAME", "LOGO_NAME"), New System.Data.Common.DataColumnMapping("LOGO_DESC", "LOGO_DESC"), New System.Data.Common.DataColumnMapping("LOGO_IMG", "LOGO_IMG")})})
        Me.LogoAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM CS_SPEC_LOGO WHERE (LOGO_ID = ?) AND (LOGO_DESC = ? OR ? IS NULL AND " & _
        "LOGO_DESC IS NULL) AND (LOGO_NAME = ? OR ? IS NULL AND LOGO_NAME IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_ID", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_DESC", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_DESC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_DESC1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_DESC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_NAME", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_NAME1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_NAME", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO CS_SPEC_LOGO(LOGO_NAME, LOGO_DESC, LOGO_IMG) VALUES (?, ?, ?); SELECT" & _
        " LOGO_ID, LOGO_NAME, LOGO_DESC, LOGO_IMG FROM CS_SPEC_LOGO WHERE (LOGO_ID = @@ID" & _
        "ENTITY)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_NAME", System.Data.OleDb.OleDbType.VarChar, 50, "LOGO_NAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_DESC", System.Data.OleDb.OleDbType.VarChar, 50, "LOGO_DESC"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_IMG", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "LOGO_IMG"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT LOGO_ID, LOGO_NAME, LOGO_DESC, LOGO_IMG FROM CS_SPEC_LOGO"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE CS_SPEC_LOGO SET LOGO_NAME = ?, LOGO_DESC = ?, LOGO_IMG = ? WHERE (LOGO_ID" & _
        " = ?) AND (LOGO_DESC = ? OR ? IS NULL AND LOGO_DESC IS NULL) AND (LOGO_NAME = ? " & _
        "OR ? IS NULL AND LOGO_NAME IS NULL); SELECT LOGO_ID, LOGO_NAME, LOGO_DESC, LOGO_" & _
        "IMG FROM CS_SPEC_LOGO WHERE (LOGO_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_NAME", System.Data.OleDb.OleDbType.VarChar, 50, "LOGO_NAME"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_DESC", System.Data.OleDb.OleDbType.VarChar, 50, "LOGO_DESC"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LOGO_IMG", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "LOGO_IMG"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_ID", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_DESC", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_DESC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_DESC1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_DESC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_NAME", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LOGO_NAME1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LOGO_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Select_LOGO_ID", System.Data.OleDb.OleDbType.[Integer], 4, "LOGO_ID"))
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CheckEdit4)
        Me.PanelControl1.Controls.Add(Me.CheckEdit3)
        Me.PanelControl1.Controls.Add(Me.CheckEdit2)
        Me.PanelControl1.Controls.Add(Me.CheckEdit1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(632, 40)
        Me.PanelControl1.TabIndex = 2
        Me.PanelControl1.Text = "PanelControl1"
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(416, 16)
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Caption = "นวนคร"
        Me.CheckEdit4.Size = New System.Drawing.Size(96, 18)
        Me.CheckEdit4.TabIndex = 3
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(304, 16)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "blanking"
        Me.CheckEdit3.Size = New System.Drawing.Size(96, 18)
        Me.CheckEdit3.TabIndex = 2
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(192, 16)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "branch"
        Me.CheckEdit2.Size = New System.Drawing.Size(96, 18)
        Me.CheckEdit2.TabIndex = 1
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(80, 16)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "สำโรง"
        Me.CheckEdit1.Size = New System.Drawing.Size(96, 18)
        Me.CheckEdit1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(656, 628)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.DataSet21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PackNoTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PackNoFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.MatNoTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatNoFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
