' Stand-in for DevExpress's editors, panel and tab control (not served by any registry here):
' plain Windows Forms controls with only the members that Form1 calls.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraEditors

    Public Class SimpleButton
        Inherits Button
    End Class

    ' Properties stands for the editor's repository item; BeginInit/EndInit are all the designer asks.
    Public Class EditProperties
        Implements ISupportInitialize
        Private ReadOnly Owner As Control
        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub
        Public Property Caption() As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox
        Public ReadOnly Properties As New EditProperties(Me)
        ''' <summary>
        ''' Reads back the text as a String, where DevExpress returns the object last assigned.
        ''' </summary>
        Public Property EditValue() As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Properties As New EditProperties(Me)
        Public Property EditValue() As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Public Property SelectedTabPage() As XtraTabPage
            Get
                Return SelectedTab
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A Windows Forms tab page can't be hidden in place: a hidden page leaves its control and
    ' comes back to it when shown again.
    Public Class XtraTabPage
        Inherits TabPage
        Private HiddenFrom As TabControl
        Public Property PageVisible() As Boolean
            Get
                Return HiddenFrom Is Nothing
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso HiddenFrom IsNot Nothing Then
                    ' The page comes back at the end of the tabs, where DevExpress keeps a hidden
                    ' page in its collection and in its place.
                    HiddenFrom.TabPages.Add(Me)
                    HiddenFrom = Nothing
                ElseIf Not value AndAlso HiddenFrom Is Nothing AndAlso Parent IsNot Nothing Then
                    HiddenFrom = CType(Parent, TabControl)
                    HiddenFrom.TabPages.Remove(Me)
                End If
            End Set
        End Property
    End Class

End Namespace
