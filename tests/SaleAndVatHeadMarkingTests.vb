''' <summary>
''' The marking page's jobs, through the page as the host runs it, on the sample rows that the start
''' loads. Saves go to stores ST2 and ST3 only, so that the other tests can read ST1 as loaded.
''' </summary>
Public Class SaleAndVatHeadMarkingTests

    ''' <summary>
    ''' Signs in fresh for the head office and then posts the marking page back with counterok as
    ''' the event target and the given store chosen in cmbStore.
    ''' </summary>
    Private Shared Function Ok(ByVal client As PageClient, ByVal hoCode As String, ByVal stCode As String) As String
        Return client.Marking(client.SignIn(hoCode), "counterok", "cmbStore", stCode)
    End Function

    Private Shared Function Field(ByVal page As String, ByVal name As String) As String
        Return PageClient.Field(page, name)
    End Function

    <Fact>
    Public Sub SignedInThePageListsSelectThenTheStores()
        ' The store list comes back ordered by description, after the placeholder option.
        Dim page As String = New PageClient().SignIn("HO1")
        Dim options = Regex.Matches(page, "<option[^>]*>([^<]*)</option>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value)
        Assert.Equal({"--Select--", "City Pharmacy", "Hospital Store", "Main Pharmacy"}, options)
    End Sub

    <Fact>
    Public Sub NotSignedInThePageSendsToTheSignIn()
        ' This client has no cookie and so no session; the page's session check redirects it.
        Dim client As New PageClient
        Dim page As String = client.GetPage(PageClient.PagePath)
        ' LastUrl is the final address after the redirect was followed.
        Assert.Equal("/Login.aspx", client.LastUrl.AbsolutePath)
        Assert.DoesNotContain("Main Pharmacy", page)
    End Sub

    <Fact>
    Public Sub OkBindsBothGridsWithTheStoresAccountsUnderGroupHeaders()
        ' Names such as ctl03, ctl04 and ctl05 address grid rows by their position, so any change
        ' to the rows above them shifts these names.
        Dim page As String = Ok(New PageClient(), "HO1", "ST1")
        Assert.Equal("Medicines", Field(page, "GrdCategory$ctl03$HidItem"))
        Assert.Equal("1001", Field(page, "GrdCategory$ctl03$hdnsaleac"))
        Assert.Equal("GST 1%", Field(page, "GrdTaxSec$ctl03$hdntaxdesc"))
        Assert.Equal("CGST Output", Field(page, "GrdTaxSec$ctl03$txtsalecgst"))
        Assert.Equal("2001", Field(page, "GrdTaxSec$ctl03$hdnsalecgst"))
        ' For ST1, the third tax row has no CGST account, so its code comes back blank.
        Assert.Equal("", Field(page, "GrdTaxSec$ctl05$hdnsalecgst"))
        ' Both grids carry a Sales header and a Return header, which gives two of each.
        Assert.Equal(2, Regex.Matches(page, ">Sales</th>").Count)
        Assert.Equal(2, Regex.Matches(page, ">Return</th>").Count)
        ' HO1 posts tax-wise, so the category grid shows no account boxes.
        Assert.DoesNotContain("GrdCategory$ctl03$txtSaleAc", page)
    End Sub

    <Fact>
    Public Sub OkForAHeadOfficeNotPostingTaxWiseShowsTheCategoryBoxes()
        ' HO2 does not post tax-wise, so the category grid shows its account box, empty for ST2.
        Dim page As String = Ok(New PageClient(), "HO2", "ST2")
        Assert.Equal("", Field(page, "GrdCategory$ctl03$txtSaleAc"))
        Assert.Equal("Cash Sales", Field(page, "GrdTaxSec$ctl03$txtsales"))
    End Sub

    <Fact>
    Public Sub OkForAHeadOfficeWithNothingWarnsNoDataFound()
        ' HO3 has no rows to show; the page warns instead, and no tax grid row is rendered.
        Dim page As String = Ok(New PageClient(), "HO3", "ST1")
        Assert.Contains("ShowError('Warning','No data Found')", page)
        Assert.DoesNotContain("hdnTaxname", page)
    End Sub

    <Fact>
    Public Sub OkForAHeadOfficeWithNoMarkingScreenRowShowsTheEmptyPage()
        ' HO9 has no head_office row, so the page renders only its fixed heading and an empty
        ' grid.
        Dim page As String = Ok(New PageClient(), "HO9", "ST3")
        Assert.Contains("Tax Based Sales Posting", page)
        Assert.DoesNotContain("hdnTaxname", page)
    End Sub

    <Fact>
    Public Sub TheTaxGridPagesPastFifteenRows()
        Dim client As New PageClient
        Dim page As String = Ok(client, "HO1", "ST1")
        ' The pattern counts each row's hdnTaxname field. The first page holds 15 rows.
        Assert.Equal(15, Regex.Matches(page, "\$hdnTaxname""").Count)
        ' Posting GrdTaxSec with the argument Page$2 asks the grid for its second page; 18 taxes
        ' leave T16 to T18 there.
        page = client.Marking(page, "GrdTaxSec", "__EVENTARGUMENT", "Page$2")
        Dim taxes = Regex.Matches(page, "\$hdnTaxname""[^>]*value=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value)
        Assert.Equal({"T16", "T17", "T18"}, taxes)
    End Sub

    <Fact>
    Public Sub SaveWithNoStoreAsksForOne()
        Dim client As New PageClient
        ' Posting btSave without Ok leaves no store chosen, so the page asks for one.
        Dim page As String = client.Marking(client.SignIn("HO1"), "btSave")
        Assert.Contains("ShowError('Warning','Please select Store');", page)
        Assert.DoesNotContain("Data Saved Successfully", page)
    End Sub

    <Fact>
    Public Sub SaveStoresTheChangedAccountAndOkShowsIt()
        Dim client As New PageClient
        Dim page As String = Ok(client, "HO1", "ST2")
        ' Switches between two known accounts, so the save changes the value whatever an earlier
        ' run left in ST2.
        Dim account As String = If(Field(page, "GrdTaxSec$ctl05$hdnsalecgst") = "2001", "2004", "2001")
        page = client.Marking(page, "btSave", "GrdTaxSec$ctl05$hdnsalecgst", account)
        Assert.Contains("ShowError('Info','Data Saved Successfully');", page)
        ' Posting Ok again reads the rows back from the database, which proves the save was stored
        ' and not just echoed from the form.
        page = client.Marking(page, "counterok")
        Assert.Equal(account, Field(page, "GrdTaxSec$ctl05$hdnsalecgst"))
        ' The description shown follows the saved code.
        Assert.Equal(If(account = "2001", "CGST Output", "CGST on Returns"), Field(page, "GrdTaxSec$ctl05$txtsalecgst"))
    End Sub

    <Fact>
    Public Sub SaveReplacesTheRowAndABlankStoresNoAccount()
        Dim client As New PageClient
        Dim page As String = Ok(client, "HO1", "ST3")
        page = client.Marking(page, "btSave", "GrdTaxSec$ctl03$hdnsalecgst", "2001", "GrdTaxSec$ctl03$hdnsalecess", "2003")
        ' The second save replaces the first row. Its blank cess account must come back as no
        ' account, with both the code and the description blank.
        page = client.Marking(page, "btSave", "GrdTaxSec$ctl03$hdnsalecgst", "2004", "GrdTaxSec$ctl03$hdnsalecess", "")
        Assert.Contains("Data Saved Successfully", page)
        page = client.Marking(page, "counterok")
        Assert.Equal("2004", Field(page, "GrdTaxSec$ctl03$hdnsalecgst"))
        Assert.Equal("", Field(page, "GrdTaxSec$ctl03$hdnsalecess"))
        Assert.Equal("", Field(page, "GrdTaxSec$ctl03$txtsalecess"))
    End Sub

    <Fact>
    Public Sub SaveWithAnUnknownAccountStoresNoRowAndSaysSo()
        Dim client As New PageClient
        Dim page As String = Ok(client, "HO1", "ST3")
        Dim before As String = Field(page, "GrdTaxSec$ctl04$hdnsales")
        ' The change to row ctl04 is valid, but row ctl05 gets the unknown account 99999, so the
        ' whole save fails.
        page = client.Marking(page, "btSave", "GrdTaxSec$ctl04$hdnsales", If(before = "1001", "1002", "1001"), "GrdTaxSec$ctl05$hdnsales", "99999")
        Assert.Contains("ShowError('Error','There is an Error');", page)
        page = client.Marking(page, "counterok")
        ' Row ctl04 still holds its earlier value, which shows that the failure rolled back the
        ' valid row too.
        Assert.Equal(before, Field(page, "GrdTaxSec$ctl04$hdnsales"))
    End Sub

    <Fact>
    Public Sub LoadAjaxListsTheMatchingAccountsWithTheMatchMarked()
        Dim client As New PageClient
        ' Signing in is needed only for its session cookie; the page it returns is not used.
        client.SignIn("HO1")
        Dim list As String = client.LoadAjax("sal")
        ' The match keeps the account's own letter case inside the red span. The link passes the
        ' description, the code and the CtrlId "box" to SelectPurchase.
        Assert.Contains("SelectPurchase('Cash Sales',1001,'box');"">Cash <span style='color:red'>Sal</span>es</a>", list)
        Assert.Contains("<span style='color:red'>Sal</span>es Return", list)
        ' CGST Output does not contain "sal", so it must not be listed.
        Assert.DoesNotContain("CGST Output", list)
        Assert.Contains("No Data Found", client.LoadAjax("no such account"))
    End Sub

    <Fact>
    Public Sub LoadAjaxWithoutASessionSaysSessionExpired()
        ' Without a sign-in there is no session, so no account names may appear in the answer.
        Dim list As String = New PageClient().LoadAjax("sal")
        Assert.Contains("Session Expired", list)
        Assert.DoesNotContain("Cash", list)
    End Sub

End Class
