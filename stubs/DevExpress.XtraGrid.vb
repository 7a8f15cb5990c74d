' Stand-in for DevExpress's grid (not served by any registry here): a Windows Forms DataGridView
' that shows the data source through the main view's visible columns, with a BindingNavigator as
' the embedded navigator that adds and deletes rows. Only the members that Form1 calls.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid

Namespace Global.DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Implements ISupportInitialize
        Public Name As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public AutoHeight As Boolean = True
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
    End Class

End Namespace

Namespace Global.DevExpress.XtraGrid

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents Grid As New DataGridView
        Private ReadOnly Source As New BindingSource
        Public ReadOnly EmbeddedNavigator As New BindingNavigator(True)
        Public ReadOnly RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly ViewCollection As New List(Of Views.Base.BaseView)
        Public MainView As Views.Base.BaseView

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.DataSource = Source
            EmbeddedNavigator.BindingSource = Source
            EmbeddedNavigator.Dock = DockStyle.Bottom
            Controls.Add(Grid)
            Controls.Add(EmbeddedNavigator)
        End Sub

        Public Property DataSource() As Object
            Get
                Return Source.DataSource
            End Get
            Set(ByVal value As Object)
                Source.DataSource = value
            End Set
        End Property

        Public Property UseEmbeddedNavigator() As Boolean
            Get
                Return EmbeddedNavigator.Visible
            End Get
            Set(ByVal value As Boolean)
                EmbeddedNavigator.Visible = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' The view is set up by now: its visible columns become the grid's.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Columns are laid out once, flat in list order: bands, RowIndex, RowCount and
            ' AutoFillDown are ignored, where DevExpress's banded view stacks columns under their
            ' bands, and a column changed after EndInit is not shown here. A main view of any
            ' other type makes this cast throw.
            Dim view As AdvBandedGridView = CType(MainView, AdvBandedGridView)
            Grid.ColumnHeadersVisible = view.OptionsView.ShowColumnHeaders
            For Each c As BandedGridColumn In view.Columns
                If c.Visible Then
                    Dim g As DataGridViewColumn
                    If TypeOf c.ColumnEdit Is RepositoryItemPictureEdit Then
                        g = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        g = New DataGridViewTextBoxColumn
                    End If
                    g.DataPropertyName = c.FieldName
                    g.HeaderText = c.Caption
                    g.Width = c.Width
                    Grid.Columns.Add(g)
                End If
            Next
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
            If TypeOf e.Value Is Byte() Then e.Value = Image.FromStream(New MemoryStream(CType(e.Value, Byte())))
        End Sub

        ' A double click on a picture cell loads a picture file into it.
        Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
            If e.RowIndex < 0 OrElse Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then Return
            Using d As New OpenFileDialog
                If d.ShowDialog() = DialogResult.OK Then
                    CType(Source(e.RowIndex), DataRowView)(Grid.Columns(e.ColumnIndex).DataPropertyName) = File.ReadAllBytes(d.FileName)
                    Source.EndEdit()
                End If
            End Using
        End Sub

        ' Edits reach the data table when the grid is left, before a button saves them.
        Private Sub Grid_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.Leave
            Grid.EndEdit()
            Source.EndEdit()
        End Sub
    End Class

    Namespace Views.Base
        Public Enum ShowButtonModeEnum
            [Default]
            ShowOnlyInEditor
        End Enum

        Public Class BaseView
            Implements ISupportInitialize
            Public Name As String
            Public GridControl As GridControl
            Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            End Sub
            Public Sub EndInit() Implements ISupportInitialize.EndInit
            End Sub
        End Class
    End Namespace

    Namespace Views.Grid
        Public Enum DrawFocusRectStyle
            None
            CellFocus
            RowFocus
        End Enum
    End Namespace

    Namespace Views.BandedGrid
        ' The option groups of the view and its columns: settings that the stand-in keeps and,
        ' but for ShowColumnHeaders, leaves to the real grid's look.
        Public Class GridOptions
            ''' <summary>
            ''' All start False here, unlike DevExpress, where ShowGroupPanel, AllowFilter and the
            ''' focused-cell and focused-row appearances default to True; only OptionsView starts
            ''' ShowColumnHeaders True.
            ''' </summary>
            Public EnableAppearanceFocusedCell, EnableAppearanceFocusedRow, ShowGroupPanel As Boolean
            Public ShowColumnHeaders, ShowCaption, FixedWidth, AllowAutoFilter, AllowFilter, ImmediateUpdateAutoFilter As Boolean
        End Class

        Public Class AdvBandedGridView
            Inherits Views.Base.BaseView
            Public ActiveFilterEnabled As Boolean
            Public BandPanelRowHeight, ColumnPanelRowHeight, RowHeight As Integer
            Public ReadOnly Bands As New List(Of GridBand)
            Public ReadOnly Columns As New List(Of BandedGridColumn)
            Public CustomizationFormBounds As Rectangle
            Public FocusRectStyle As Views.Grid.DrawFocusRectStyle
            Public ReadOnly OptionsSelection As New GridOptions
            Public ReadOnly OptionsView As New GridOptions With {.ShowColumnHeaders = True}
            Public PreviewFieldName As String
        End Class

        Public Class GridBand
            Public Caption, Name As String
            Public Width As Integer
            Public ReadOnly Columns As New List(Of BandedGridColumn)
        End Class

        Public Class BandedGridColumn
            Public Caption, FieldName, Name As String
            Public ColumnEdit As RepositoryItem
            Public ReadOnly OptionsColumn As New GridOptions
            Public ReadOnly OptionsFilter As New GridOptions
            Public ShowButtonMode As Views.Base.ShowButtonModeEnum
            Public Visible, AutoFillDown As Boolean
            Public Width As Integer = 75
            Public RowCount As Integer = 1
            Public RowIndex As Integer
        End Class
    End Namespace

End Namespace
