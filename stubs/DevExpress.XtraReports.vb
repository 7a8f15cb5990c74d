' Stand-in for DevExpress's XtraReports (not served by any registry here), on Windows Forms:
' the detail band is drawn once per data row, as many bands as fit on a page, and ShowPreview
' opens a window of the pages drawn to bitmaps (no printer is installed here). Only the members
' that the reports call.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.DevExpress.XtraReports.UI

    Public Class XRBinding
        Public PropertyName, DataMember As String
        Public DataSource As Object
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)
        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Add(New XRBinding With {.PropertyName = propertyName, .DataSource = dataSource, .DataMember = dataMember})
        End Sub
    End Class

    ' A label shows its own text, or the value of its bound "Table.Column" in the row drawn.
    Public Class XRLabel
        Inherits Component
        Public Location As Point
        Public Size As Size
        Public Text As String
        Public Font As New Font("Tahoma", 9.75!)
        Public ReadOnly DataBindings As New XRBindingCollection

        Friend Sub Draw(ByVal g As Graphics, ByVal top As Integer, ByVal row As DataRow)
            Dim shown As String = Text
            For Each b As XRBinding In DataBindings
                If b.PropertyName = "Text" Then shown = row(b.DataMember.Substring(b.DataMember.IndexOf("."c) + 1)).ToString()
            Next
            g.DrawString(shown, Font, Brushes.Black, New RectangleF(Location.X, top + Location.Y, Size.Width, Size.Height))
        End Sub
    End Class

    Public Class Band
        Inherits Component
        Public Height As Integer
        Public ReadOnly Controls As New List(Of XRLabel)
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    ' Sizes are in hundredths of an inch, as the real report's are.
    Public Class XtraReport
        Inherits Component
        Public ReadOnly Bands As New List(Of Band)
        Public DataSource As Object
        Public DataMember As String
        Public PaperKind As PaperKind = PaperKind.Letter
        Public Margins As New Margins(100, 100, 100, 100)
        Public ReadOnly Pages As New List(Of Bitmap)

        Public Sub CreateDocument()
            Dim size As Size = If(PaperKind = PaperKind.A4, New Size(827, 1169), New Size(850, 1100))
            Dim rows As DataTable = If(TypeOf DataSource Is DataSet, CType(DataSource, DataSet).Tables(DataMember), CType(DataSource, DataTable))
            Dim detail As Band = Bands.Find(Function(b) TypeOf b Is DetailBand)
            Dim g As Graphics = Nothing
            Dim top As Integer = size.Height
            Pages.Clear()
            For Each row As DataRow In rows.Rows
                If top + detail.Height > size.Height - Margins.Bottom Then
                    Pages.Add(New Bitmap(CInt(size.Width * 0.96), CInt(size.Height * 0.96)))
                    g = Graphics.FromImage(Pages(Pages.Count - 1))
                    g.Clear(Color.White)
                    g.ScaleTransform(0.96!, 0.96!)
                    g.TranslateTransform(Margins.Left, 0)
                    top = Margins.Top
                End If
                For Each l As XRLabel In detail.Controls
                    l.Draw(g, top, row)
                Next
                top += detail.Height
            Next
        End Sub

        ' Not modal: the preview stays open beside the program.
        Public Sub ShowPreview()
            CreateDocument()
            Dim preview As New PrintPreviewFormEx With {.Report = Me, .Text = "Preview", .Size = New Size(860, 700)}
            Dim pane As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            For Each page As Bitmap In Pages
                pane.Controls.Add(New PictureBox With {.Image = page, .SizeMode = PictureBoxSizeMode.AutoSize, .BorderStyle = BorderStyle.FixedSingle})
            Next
            preview.Controls.Add(pane)
            preview.Show()
        End Sub
    End Class

    Public Class PrintPreviewFormEx
        Inherits Form
        Public Report As XtraReport
    End Class

End Namespace
