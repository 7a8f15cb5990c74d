' Prints card reports for one of four sites and edits a logo table through a grid. Four check
' boxes work as a single choice of site. Each print button reads that choice into the shared
' ConStr field and then builds a report from a typed From/To range. If no site is ticked, it shows
' a message and stops. Two other buttons load and save the logo table through LogoAdapter and
' DataSet11.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set from the "Default" entry when the form is built. Each print handler replaces it before
    ''' making a report, and it keeps the last chosen site afterwards.
    ''' </summary>
    Private ConStr As String = ConfigurationManager.ConnectionStrings("Default").ConnectionString

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' With no site ticked (after unticking the ticked box), printing asks for one.
        If CheckEdit1.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site1").ConnectionString
        ElseIf CheckEdit2.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site2").ConnectionString
        ElseIf CheckEdit3.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site3").ConnectionString
        ElseIf CheckEdit4.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site4").ConnectionString
        Else
            MessageBox.Show("กรุณาเลือกโรงงาน")
            Exit Sub
        End If
        ' The range boxes are passed as typed text, and the report uses ConStr for its own data
        ' access.
        Dim r As New PackingCard(PackNoFrom.Text, PackNoTo.Text, ConStr)
        r.ShowPreview()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Writes the grid's pending row changes back to the database. On an error only the message is
    ''' shown, and the grid is refreshed either way.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Me.LogoAdapter.Update(Me.DataSet11.CS_SPEC_LOGO)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.GridControl1.Refresh()
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        ' Reloads CS_SPEC_LOGO from the database through the same adapter used for saving.
        Me.LogoAdapter.Fill(Me.DataSet11.CS_SPEC_LOGO)
        Me.GridControl1.Refresh()
    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        If CheckEdit1.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site1").ConnectionString
        ElseIf CheckEdit2.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site2").ConnectionString
        ElseIf CheckEdit3.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site3").ConnectionString
        ElseIf CheckEdit4.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site4").ConnectionString
        Else
            MessageBox.Show("กรุณาเลือกโรงงาน")
            Exit Sub
        End If
        ' Same site choice as the packing card, but this report takes the material number range.
        Dim r As New MCCard(MatNoFrom.Text, MatNoTo.Text, ConStr)
        r.ShowPreview()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        ' Ticking this box clears the other three. Their own CheckedChanged handlers then run but
        ' do nothing, because their Checked is False. Unticking leaves no site selected, which the
        ' print buttons reject.
        If CheckEdit1.Checked Then
            CheckEdit2.Checked = False
            CheckEdit3.Checked = False
            CheckEdit4.Checked = False
        End If
    End Sub

    Private Sub CheckEdit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit2.CheckedChanged
        If CheckEdit2.Checked Then
            CheckEdit1.Checked = False
            CheckEdit3.Checked = False
            CheckEdit4.Checked = False
        End If
    End Sub

    Private Sub CheckEdit3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit3.CheckedChanged
        If CheckEdit3.Checked Then
            CheckEdit2.Checked = False
            CheckEdit1.Checked = False
            CheckEdit4.Checked = False
        End If
    End Sub

    Private Sub CheckEdit4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit4.CheckedChanged
        If CheckEdit4.Checked Then
            CheckEdit2.Checked = False
            CheckEdit3.Checked = False
            CheckEdit1.Checked = False
        End If
    End Sub

    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        If CheckEdit1.Checked Then
            ' Uses the "SiteNSql" entries rather than "SiteN", so this report reads through a
            ' different connection string per site. It uses the same pack number range as the
            ' first print button.
            ConStr = ConfigurationManager.ConnectionStrings("Site1Sql").ConnectionString

        ElseIf CheckEdit2.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site2Sql").ConnectionString
        ElseIf CheckEdit3.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site3Sql").ConnectionString
        ElseIf CheckEdit4.Checked Then
            ConStr = ConfigurationManager.ConnectionStrings("Site4Sql").ConnectionString
        Else
            MessageBox.Show("กรุณาเลือกโรงงาน")
            Exit Sub
        End If
        Dim r As New PackingCard18(PackNoFrom.Text, PackNoTo.Text, ConStr)
        r.ShowPreview()
    End Sub
End Class
