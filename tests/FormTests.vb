Imports System.IO
Imports DevExpress.XtraReports.UI
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test puts its own rows into the stand-in database (stubs/sqlserver.sh) and drives Form1.
Public Class FormTests

    Private Shared Sub Exec(ByVal catalog As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using c As New MySqlConnection("Server=localhost;User ID=sa;Password=<password>;Database=" & catalog), cmd As New MySqlCommand(sql, c)
            c.Open()
            ' With no values this loop does not run and the SQL goes out with no parameters, as in
            ' the logo tests.
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Rows prefix-n of a table in one catalog, each marked with the site's name.
    Private Shared Sub Seed(ByVal table As String, ByVal number As String, ByVal site As String, ByVal catalog As String, ByVal siteName As String, ByVal prefix As String, ByVal ParamArray n() As Integer)
        ' Deleting every prefix-% row first means each run starts from the same rows whatever
        ' earlier runs left; only rows with this prefix are touched, so tests with other prefixes
        ' keep their rows.
        Exec(catalog, "DELETE FROM " & table & " WHERE " & number & " LIKE @p0", prefix & "-%")
        For Each i As Integer In n
            ' Each number becomes one insert, so prefix "Q" with 1, 2 and 9 gives Q-1, Q-2 and
            ' Q-9, each tagged with siteName.
            Exec(catalog, "INSERT INTO " & table & " (" & number & ", " & site & ") VALUES (@p0, @p1)", prefix & "-" & i, siteName)
        Next
    End Sub

    ' Packs prefix-1 to prefix-5 and prefix-9 at the second site, prefix-3 at the first.
    Private Shared Sub SeedPacks(ByVal prefix As String)
        ' Q-9 lies outside the Q-1 to Q-5 range the tests ask for, and the first site also holds a
        ' Q-3, so getting exactly five cards from the second site shows that both the range and
        ' the site filter took effect.
        Seed("CS_PACK", "PACK_NO", "CUST_NAME", "AlviRex_WELLGROW", "WELLGROW", prefix, 1, 2, 3, 4, 5, 9)
        Seed("CS_PACK", "PACK_NO", "CUST_NAME", "AlviRex", "SAMRONG", prefix, 3)
    End Sub

    ' Clicks the button and takes the report of the preview that it opened.
    Private Shared Function Print(ByVal button As Button) As XtraReport
        button.PerformClick()
        ' Last() picks the preview opened most recently and throws if the click opened none; the
        ' report is still reachable through the variable after Close.
        Dim preview As PrintPreviewFormEx = Application.OpenForms.OfType(Of PrintPreviewFormEx)().Last()
        preview.Close()
        Return preview.Report
    End Function

    ' Number and site of each card the report prints.
    Private Shared Function Cards(ByVal report As XtraReport, ByVal number As String, ByVal site As String) As String()
        ' The report may be bound either to a DataSet with a DataMember naming the table or
        ' directly to a DataTable; both are handled, and rows keep table order.
        Dim table As DataTable = If(TypeOf report.DataSource Is DataSet, CType(report.DataSource, DataSet).Tables(report.DataMember), CType(report.DataSource, DataTable))
        ' Each card becomes "number/site", for example "Q-1/WELLGROW".
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(number) & "/" & r(site))).ToArray()
    End Function

    <Fact>
    Public Sub StartsWithFirstSiteTickedAndTheTwoPrintTabs()
        Using f As New Form1
            f.Show()
            Assert.True(f.CheckEdit1.Checked)
            Assert.Equal(New TabPage() {f.XtraTabPage1, f.XtraTabPage2}, f.XtraTabControl1.TabPages.Cast(Of TabPage)())
        End Using
    End Sub

    <Fact>
    Public Sub TickingASiteClearsTheOthersAndPrintsFromIt()
        Seed("CS_PACK", "PACK_NO", "CUST_NAME", "AlviRex_NAVA", "NAVA", "N", 1)
        Seed("CS_PACK", "PACK_NO", "CUST_NAME", "AlviRex", "SAMRONG", "N", 1)
        Using f As New Form1
            f.Show()
            Dim boxes As DevExpress.XtraEditors.CheckEdit() = {f.CheckEdit1, f.CheckEdit2, f.CheckEdit3, f.CheckEdit4}
            For Each box As DevExpress.XtraEditors.CheckEdit In boxes
                box.Checked = True
                ' After each tick only that box is checked, so ticking any site clears the others.
                Assert.Equal({box}, boxes.Where(Function(b) b.Checked))
            Next
            f.PackNoFrom.Text = "N-1"
            f.PackNoTo.Text = "N-1"
            ' N-1 exists in two catalogs; the loop leaves the fourth box ticked, and the single
            ' card must come from that site's catalog.
            Assert.Equal({"N-1/NAVA"}, Cards(Print(f.SimpleButton1), "PACK_NO", "CUST_NAME"))
        End Using
    End Sub

    <Fact>
    Public Sub QuarterCardsPrintTheRangeFromTheTickedSiteFourToAPage()
        SeedPacks("Q")
        Using f As New Form1
            f.Show()
            f.CheckEdit2.Checked = True
            f.PackNoFrom.Text = "Q-1"
            f.PackNoTo.Text = "Q-5"
            Dim r As XtraReport = Print(f.SimpleButton1)
            Assert.Equal({"Q-1/WELLGROW", "Q-2/WELLGROW", "Q-3/WELLGROW", "Q-4/WELLGROW", "Q-5/WELLGROW"}, Cards(r, "PACK_NO", "CUST_NAME"))
            ' Five cards at four to a page need two pages.
            Assert.Equal(2, r.Pages.Count)
            f.PackNoFrom.Text = ""
            f.PackNoTo.Text = ""
            ' With an empty range the report has no pages at all.
            Assert.Empty(Print(f.SimpleButton1).Pages)
        End Using
    End Sub

    <Fact>
    Public Sub EighthCardsPrintTheSamePacksEightToAPage()
        SeedPacks("E")
        Using f As New Form1
            f.Show()
            f.CheckEdit2.Checked = True
            f.PackNoFrom.Text = "E-1"
            f.PackNoTo.Text = "E-5"
            Dim r As XtraReport = Print(f.SimpleButton5)
            Assert.Equal({"E-1/WELLGROW", "E-2/WELLGROW", "E-3/WELLGROW", "E-4/WELLGROW", "E-5/WELLGROW"}, Cards(r, "PACK_NO", "CUST_NAME"))
            ' The same five cards fit on one page at eight to a page.
            Assert.Equal(1, r.Pages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MotherCoilStickersPrintTheRangeFromTheTickedSite()
        ' M-9 falls outside the M-1 to M-2 range, and M-1 also exists in another site's catalog,
        ' so the result checks both filters.
        Seed("CS_MOTHER_COIL", "MAT_NO", "WH_CODE", "AlviRex_BLANKING", "BLANKING", "M", 1, 2, 9)
        Seed("CS_MOTHER_COIL", "MAT_NO", "WH_CODE", "AlviRex_NAVA", "NAVA", "M", 1)
        Using f As New Form1
            f.Show()
            f.CheckEdit3.Checked = True
            ' The mother coil range fields are on the second tab page.
            f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
            f.MatNoFrom.Text = "M-1"
            f.MatNoTo.Text = "M-2"
            Assert.Equal({"M-1/BLANKING", "M-2/BLANKING"}, Cards(Print(f.SimpleButton4), "MAT_NO", "WH_CODE"))
        End Using
    End Sub

    ' The logo page, shown, after a reload.
    Private Shared Function LogoPage() As Form1
        Dim f As New Form1
        f.Show()
        ' The form starts with only two tab pages visible, so the third is shown before it is
        ' selected; the click then reloads the logos from the database.
        f.XtraTabPage3.PageVisible = True
        f.XtraTabControl1.SelectedTabPage = f.XtraTabPage3
        f.SimpleButton3.PerformClick()
        Return f
    End Function

    Private Shared Function Logo(ByVal f As Form1, ByVal name As String) As DataRow
        ' SingleOrDefault returns Nothing when no row matches and throws if the name matches more
        ' than one row, so each logo name must be unique.
        Return f.DataSet11.CS_SPEC_LOGO.Select("LOGO_NAME = '" & name & "'").SingleOrDefault()
    End Function

    <Fact>
    Public Sub SavedLogosComeBackOnReload()
        Exec("AlviRex_WELLGROW", "DELETE FROM CS_SPEC_LOGO WHERE LOGO_NAME LIKE 'L-%'")
        Exec("AlviRex_WELLGROW", "INSERT INTO CS_SPEC_LOGO (LOGO_NAME, LOGO_DESC) VALUES ('L-changed', 'old'), ('L-deleted', 'gone')")
        Dim picture As New MemoryStream
        ' A small PNG gives the picture column bytes to round-trip.
        Call New Bitmap(4, 4).Save(picture, Imaging.ImageFormat.Png)
        Using f As Form1 = LogoPage()
            Logo(f, "L-changed")("LOGO_DESC") = "new"
            Logo(f, "L-deleted").Delete()
            ' The first column is left as Nothing; after the save, the picture row is expected to
            ' carry a positive LOGO_ID.
            f.DataSet11.CS_SPEC_LOGO.Rows.Add(Nothing, "L-added", "plain", DBNull.Value)
            f.DataSet11.CS_SPEC_LOGO.Rows.Add(Nothing, "L-picture", "with picture", picture.ToArray())
            f.SimpleButton2.PerformClick()
            Assert.True(CInt(Logo(f, "L-picture")("LOGO_ID")) > 0)
        End Using
        ' A new form reloads from the database, so these checks see what was saved, not the first
        ' form's memory.
        Using f As Form1 = LogoPage()
            Assert.Equal("new", Logo(f, "L-changed")("LOGO_DESC"))
            Assert.Null(Logo(f, "L-deleted"))
            Assert.Equal("plain", Logo(f, "L-added")("LOGO_DESC"))
            Assert.Equal(picture.ToArray(), Logo(f, "L-picture")("LOGO_IMG"))
        End Using
    End Sub

    <Fact>
    Public Sub ALogoChangedInTheDatabaseSinceTheReloadFailsToSave()
        Exec("AlviRex_WELLGROW", "DELETE FROM CS_SPEC_LOGO WHERE LOGO_NAME LIKE 'C-%'")
        Exec("AlviRex_WELLGROW", "INSERT INTO CS_SPEC_LOGO (LOGO_NAME, LOGO_DESC) VALUES ('C-logo', 'first')")
        Using f As Form1 = LogoPage()
            Logo(f, "C-logo")("LOGO_DESC") = "mine"
            ' This update happens behind the loaded form, so the row in the database no longer
            ' matches what the form read, and the adapter's update must throw
            ' DBConcurrencyException instead of writing "mine".
            Exec("AlviRex_WELLGROW", "UPDATE CS_SPEC_LOGO SET LOGO_DESC = 'theirs' WHERE LOGO_NAME = 'C-logo'")
            Assert.Throws(Of DBConcurrencyException)(Function() f.LogoAdapter.Update(f.DataSet11.CS_SPEC_LOGO))
        End Using
        Using f As Form1 = LogoPage()
            ' The other writer's value survives because the failed save wrote nothing.
            Assert.Equal("theirs", Logo(f, "C-logo")("LOGO_DESC"))
        End Using
    End Sub
End Class
