''' <summary>The page's jobs, through the served page and its database.</summary>
Public Class PageTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from the sample rows only: the six tables are truncated and sample.sql is
    ''' run again, so saves or deletions made by one test never reach the next.
    ''' </summary>
    Public Sub New()
        ResetData()
    End Sub

    ''' <summary>
    ''' Reloading again on dispose leaves the database as sample.sql builds it after the last test
    ''' as well.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ResetData()
    End Sub

    <Fact>
    Public Sub OpenPage_SendsToSignInWithoutSession_ElseListsStoresFromDatabase()
        ' This browser skipped SignIn.ashx, so its session has no UserCode. The HttpClient does
        ' not follow redirects, so the 302 and its Location, with the page's raw URL encoded in
        ' ReturnUrl, can be checked directly.
        Dim answer = New Browser(signIn:=False).Http.GetAsync(PageUrl).Result
        Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
        Assert.StartsWith("/SignIn.ashx?ReturnUrl=%2fFAInterface%2fSaleAndTaxMarking.aspx", answer.Headers.Location.OriginalString)

        ' Renaming S2 before the page opens shows that the list is read from store_master on each
        ' load. The expected options are "--Select--" followed by every store ordered by psc_desc.
        Sql("UPDATE store_master SET psc_desc = 'Renamed Store' WHERE st_code = 'S2'")
        Dim options = Regex.Matches(New Browser().Open(), "<option[^>]*>([^<]*)</option>").Select(Function(m) m.Groups(1).Value)
        Dim stores = Sql("SELECT psc_desc FROM store_master ORDER BY psc_desc").Select(Function(d) CStr(d))
        Assert.Equal({"--Select--"}.Concat(stores), options)
        Assert.Contains("Renamed Store", options)
    End Sub

    ''' <summary>
    ''' The rows are traced through four stores. Only item-category posting (S3, S4) shows
    ''' GrdCategory. Only S2 lacks the CGST-to-cess boxes, and only S4 lacks the single purchase and
    ''' return boxes.
    ''' </summary>
    <Theory>
    <InlineData("S1", "Tax Based Purchase Posting", "separate Account Heads", False, True, True)>
    <InlineData("S2", "Tax Based Purchase Posting", "together into a Account Head", False, False, True)>
    <InlineData("S3", "Item Category Based Purchase Posting", "separate Account Heads", True, True, True)>
    <InlineData("S4", "Item Category Based Purchase Posting", "together into a Account Head", True, True, False)>
    Public Sub ShowMarking_FollowsTheStoresFlags(store As String, posting As String, heads As String, categoryGrid As Boolean, taxParts As Boolean, purchaseBox As Boolean)
        Dim browser As New Browser()
        browser.Open()
        Dim delta = browser.Post("counterok", "cmbStore", store)
        Assert.Contains(posting & "</label>", delta)
        Assert.Contains(heads, delta)
        Assert.Equal(categoryGrid, delta.Contains("id=""GrdCategory"""))
        Assert.Equal(taxParts, delta.Contains("$txtPurcgst"""))
        Assert.Equal(taxParts, delta.Contains("$txtRetcess"""))
        Assert.Equal(purchaseBox, delta.Contains("$txtpurchase"""))
        Assert.Equal(purchaseBox, delta.Contains("$txtReturn"""))
        ' All four stores list the same four taxes from the sample rows, whatever their flags.
        Assert.Equal(4, Regex.Matches(delta, "\$hdnTaxname""").Count)
        ' The sample rows mark Surgical Disposables of the Surgical Store, head office 1.
        Assert.Equal(store = "S3", delta.Contains("value=""Purchase - Surgical"""))
        Assert.DoesNotContain("No data Found", delta)
    End Sub

    <Fact>
    Public Sub ShowMarking_WithNoRows_SaysNoDataFound()
        ' With both masters empty, both grids come back empty, yet the warning must be registered
        ' exactly once.
        Sql("TRUNCATE item_category, tax_master CASCADE")
        Dim browser As New Browser()
        browser.Open()
        Dim delta = browser.Post("counterok", "cmbStore", "S4")
        Assert.Single(Regex.Matches(delta, "ShowError\('Warning','No data Found'\)"))
        Assert.DoesNotContain("$hdnItemCatCode", delta)
    End Sub

    <Fact>
    Public Sub ShowMarking_WithoutStoreOrWithTheStoreGone_AsksForOne()
        Dim browser As New Browser()
        browser.Open()
        ' No cmbStore value is posted beyond the one the opened list had selected.
        Dim delta = browser.Post("counterok")
        Assert.Contains("ShowError('Warning','Please select Store');", delta)
        Assert.DoesNotContain("$hdnItemCatCode", delta)

        ' A store removed after the list was filled.
        Sql("DELETE FROM store_master WHERE st_code = 'S4'")
        ' The posted S4 is still offered by the form, but store_master no longer has it.
        Assert.Contains("ShowError('Warning','Please select Store');", browser.Post("counterok", "cmbStore", "S4"))
    End Sub

    <Fact>
    Public Sub PageCategoryGrid_ShowsTheRowsAfterTheFifteenth()
        Dim browser As New Browser()
        browser.Open()
        browser.Post("counterok", "cmbStore", "S3")
        ' The target splits into __EVENTTARGET "GrdCategory" and __EVENTARGUMENT "Page$2", which
        ' is the grid's own paging postback.
        Dim delta = browser.Post("GrdCategory|Page$2")
        Assert.Contains(">Vaccines</span>", delta)
        Assert.Contains(">Dental Materials</span>", delta)
        Assert.DoesNotContain(">Tablets</span>", delta)
    End Sub

    <Fact>
    Public Sub LookUpAccount_ListsMatchesWithEncodedArguments()
        Dim browser As New Browser()
        Dim list = browser.LoadAjax("Purchase", "DOC", "box'1")
        Assert.Contains("<a href=""javascript:SelectPurchase('Doctor\u0027s Consumables Purchase',1008,'box\u00271');"">", list)
        Assert.Contains("<span style='color:red'>DOC</span>tor&#39;s Consumables Purchase</a>", list)
        Assert.Single(Regex.Matches(list, "<li>"))

        ' An unmatched filter gives "No Data Found". Type "Sale" gives an empty string even though
        ' "purchase" would match. Without a session, "Session Expired" is returned.
        Assert.Contains("No Data Found", browser.LoadAjax("Purchase", "nothing like it", "box"))
        Assert.Equal("", browser.LoadAjax("Sale", "purchase", "box"))
        Assert.Contains("Session Expired", New Browser(signIn:=False).LoadAjax("Purchase", "purchase", "box"))
    End Sub

    <Fact>
    Public Sub Save_WithoutStore_AsksForOne()
        Dim browser As New Browser()
        browser.Open()
        Assert.Contains("ShowError('Warning','Please select Store');", browser.Post("btSave"))
        ' The one category marking from the sample rows is still the only one.
        Assert.Equal(1L, Sql("SELECT count(*) FROM store_category_marking").Single())
    End Sub

    <Fact>
    Public Sub Save_WritesTheChosenAccounts_AndUpdatesThemAfterwards()
        Dim browser As New Browser()
        browser.Open()
        browser.Post("counterok", "cmbStore", "S4")
        ' ctl02 is the first data row (C01) and ctl03 the second. In the tax grid, ordered by
        ' tx_code, the second row is T12.
        Dim delta = browser.Post("btSave", "GrdCategory$ctl02$hdnPurStCode", "1004", "GrdTaxSec$ctl03$hdnPurcgst", "2001")
        Assert.Contains("ShowError('Info','Data Saved Successfully')", delta)
        Assert.Equal(1004, Sql("SELECT st_acc FROM store_category_marking WHERE mh_code = '1' AND st_code = 'S4' AND mc_code = 'C01'").Single())
        ' Every category row is written, and blanks are stored as NULL: 14 such rows plus C01 make
        ' 15.
        Assert.Equal(14L, Sql("SELECT count(*) FROM store_category_marking WHERE st_code = 'S4' AND st_acc IS NULL AND stn_retac IS NULL").Single())
        Assert.Equal(2001, Sql("SELECT nacc_codepurchasecgst FROM store_tax_marking WHERE mh_code = '1' AND st_code = 'S4' AND tx_code = 'T12' AND nacc_codepurchase IS NULL").Single())

        browser.Post("btSave", "GrdCategory$ctl02$hdnPurStCode", "1001")
        Assert.Equal(1001, Sql("SELECT st_acc FROM store_category_marking WHERE st_code = 'S4' AND mc_code = 'C01'").Single())
        ' 15 category rows plus 4 tax rows, the same as after the first save, so the second save
        ' updated rows rather than adding them.
        Assert.Equal(19L, Sql("SELECT (SELECT count(*) FROM store_category_marking WHERE st_code = 'S4') + (SELECT count(*) FROM store_tax_marking WHERE st_code = 'S4')").Single())
    End Sub

    <Fact>
    Public Sub Save_RefusedOrUnreadable_SavesNothing()
        Dim browser As New Browser()
        browser.Open()
        browser.Post("counterok", "cmbStore", "S4")
        ' An account that the account master lacks: the category save is refused, the tax save is not.
        Assert.Contains("ShowError('Error','There is an Error')", browser.Post("btSave", "GrdCategory$ctl02$hdnPurStCode", "9999"))
        ' None of S4's categories remain, because Save rolls back the whole list once one row is
        ' refused. The tax list, saved separately, did go in.
        Assert.Equal(0L, Sql("SELECT count(*) FROM store_category_marking WHERE st_code = 'S4'").Single())

        ' Lines already in the log are counted so that only lines written by the next post are
        ' searched.
        Dim logged = If(IO.File.Exists(LogFile), IO.File.ReadAllLines(LogFile).Length, 0)
        ' "12a" cannot become an Integer. The click is logged with InvalidCastException, no
        ' message is shown, and the 4 tax rows kept are those from the earlier post.
        Dim delta = browser.Post("btSave", "GrdTaxSec$ctl02$hdnretsgst", "12a")
        Assert.DoesNotContain("ShowError", delta)
        Assert.Equal(4L, Sql("SELECT count(*) FROM store_tax_marking WHERE st_code = 'S4'").Single())
        Assert.Equal(0L, Sql("SELECT count(*) FROM store_tax_marking WHERE nacc_codepurchaseretsgst IS NOT NULL").Single())
        Assert.Contains(IO.File.ReadAllLines(LogFile).Skip(logged), Function(line) line.Contains("btSave_Click") AndAlso line.Contains("InvalidCastException"))
    End Sub
End Class
