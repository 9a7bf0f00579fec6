' Loads and saves the account codes that are marked against item categories and tax heads for a
' selected store. Page_Load fills the store dropdown on first load. The counterok button binds the
' category grid and the tax grid from FAInterfaceBLL, using the session head office code and the
' chosen store. btSave turns each tax-grid row's hidden-field codes into one FLIteamSalePh and
' saves the list in one call. LoadAjax is a page web method that returns an HTML list of accounts
' matching a filter; each link calls the client function SelectPurchase with the account's
' description, its code and the caller's control id.
Imports System.Web
Imports System.Web.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System
Imports Cylaza.Mediware.CAS.Core
Imports System.Data
Imports Cylaza.Mediware.CAS.Domain
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions

Partial Class FAInterface_SaleAndVatHeadMarking
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' One helper and one business-layer object are created per page request and shared by every
    ''' handler. The shared web method cannot use them and builds its own.
    ''' </summary>
    Dim _genFun As New GenFunction
    Private _FAInterfaceBLL As New FAInterfaceBLL


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genFun.CheckSession()

            If Not IsPostBack Then


                ' Called before the dropdown is bound; its return value is not kept here.
                _FAInterfaceBLL.GetTaxOrStore()
                Dim selectDdl As ListItem = New ListItem("--Select--", "")
                Dim dtDdl As DataTable
                ' Each DataTable row becomes one store option, shown by Psc_Desc and valued by
                ' St_Code.
                dtDdl = _FAInterfaceBLL.StoreVat("")
                cmbStore.DataSource = dtDdl
                cmbStore.DataTextField = "Psc_Desc"
                cmbStore.DataValueField = "St_Code"
                cmbStore.DataBind()
                ' The placeholder is inserted after DataBind because binding replaces the item
                ' list. Its empty value is what btSave tests to detect that no store is chosen.
                cmbStore.Items.Insert(0, selectDdl)


            End If



        Catch ex As Exception
            ' A load failure is only logged, so the page still renders, possibly with an empty
            ' dropdown.
            Dim genFun As New GenFunction
            genFun.AddToLogFile("FA_SaleAndVatHeadMarking: Page_Load:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' As a shared WebMethod this runs with no page instance or controls. It reads only the session
    ''' and the posted dictionary, whose keys Type, sFilter and CtrlId must be present or a
    ''' KeyNotFoundException falls into the catch.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function LoadAjax(ByVal paramData As Dictionary(Of String, String)) As String
        Dim _FAInterfaceBLL As New FAInterfaceBLL
        Dim dtAccount As New DataTable
        Dim strdata As New StringBuilder
        strdata.Append("")

        Try

            ' Len of a missing session value is 0, so an expired session returns a red notice list
            ' instead of data.
            If Len(HttpContext.Current.Session("UserCode")) <= 0 Then
                strdata.AppendLine("<Ul>")
                strdata.AppendLine("<li><a><span style='color:red'>Session Expired</span></a><li>")
                strdata.AppendLine("</Ul>")
                Return strdata.ToString
            End If
            Dim strType As String = paramData("Type")

            ' Only the "Purchase" type builds a list; any other type falls through and returns an
            ' empty string.
            If strType = "Purchase" Then
                dtAccount = _FAInterfaceBLL.GetAccountMaster(paramData("sFilter"))
                If dtAccount.Rows.Count > 0 Then
                    strdata.AppendLine("<Ul>")
                End If
                For Each dr As DataRow In dtAccount.Rows
                    ' The description and control id are emitted as quoted JavaScript strings,
                    ' while the account code is passed unquoted. The visible text is HTML-encoded,
                    ' with the filter matches highlighted.
                    strdata.AppendLine("<li><a href=""javascript:SelectPurchase('" + JsArg(dr("CACC_DESC").ToString()) + "'," & JsArg(dr("NACC_CODE").ToString()) & ",'" & JsArg(paramData("CtrlId")) & "');"">" & HighlightMatch(dr("CACC_DESC").ToString, paramData("sFilter")) & "</a></li>")
                Next
                If dtAccount.Rows.Count > 0 Then
                    strdata.AppendLine("</Ul>")
                Else

                    ' An empty result still returns a list, holding one red "No Data Found" entry,
                    ' so the caller always receives markup.
                    strdata.AppendLine("<Ul>")
                    strdata.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                    strdata.AppendLine("</Ul>")
                End If
                Return strdata.ToString

            End If
            Return strdata.ToString()

        Catch ex As Exception
            Dim genFun As New GenFunction
            genFun.AddToLogFile("Failed to LoadAjax :" + ex.Message)
            ' The caller gets this fixed text instead of markup; the exception message goes only
            ' to the log.
            Return "Error Happens"

        End Try

    End Function

    ''' <summary>
    ''' Makes a value fit inside a JavaScript string that sits in a double-quoted href.
    ''' JavaScriptStringEncode escapes quotes and backslashes. A literal % becomes %25 so it
    ''' survives the percent-decoding that browsers apply to javascript: URLs. HtmlAttributeEncode
    ''' then protects the surrounding attribute.
    ''' </summary>
    Private Shared Function JsArg(ByVal value As String) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(value).Replace("%", "%25"))
    End Function

    ''' <summary>
    ''' Wraps every case-insensitive occurrence of the filter in a red span and HTML-encodes
    ''' everything. For example, with text "Sales Sal" and filter "sal", the matches are at 0 and 6,
    ''' giving a span around "Sal", then " es ", then a span around "Sal". The spans keep the text's
    ''' own casing.
    ''' </summary>
    Private Shared Function HighlightMatch(ByVal text As String, ByVal filter As String) As String
        If String.IsNullOrEmpty(filter) Then Return HttpUtility.HtmlEncode(text)
        Dim sb As New StringBuilder
        Dim pos As Integer = 0
        ' Regex.Escape makes characters such as "." or "(" in the filter match literally instead
        ' of acting as pattern syntax.
        For Each m As Match In Regex.Matches(text, Regex.Escape(filter), RegexOptions.IgnoreCase)
            sb.Append(HttpUtility.HtmlEncode(text.Substring(pos, m.Index - pos)))
            sb.Append("<span style='color:red'>").Append(HttpUtility.HtmlEncode(m.Value)).Append("</span>")
            ' pos marks the end of the last match, so the next Substring copies only the text
            ' between matches.
            pos = m.Index + m.Length
        Next
        ' Appends whatever follows the last match; with no matches this is the whole text.
        sb.Append(HttpUtility.HtmlEncode(text.Substring(pos)))
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Binds the category grid for the session head office and the store currently in cmbStore. The
    ''' parameters are accepted but do not affect the query.
    ''' </summary>
    Public Sub FillGrdCategory(ByVal typ As Boolean, Optional ByVal all As String = "", Optional ByVal strKeywd As String = Nothing)
        Try

            Dim dtCategory As DataTable = _FAInterfaceBLL.GetIteamMarking(Session("HoCode"), cmbStore.Value)

            If dtCategory.Rows.Count > 0 And Not IsNothing(dtCategory) Then
                GrdCategory.DataSource = dtCategory
                GrdCategory.DataBind()
            Else
                ' With no rows, binding Nothing clears any rows left from an earlier store.
                GrdCategory.DataSource = Nothing
                GrdCategory.DataBind()
                Exit Sub
            End If
        Catch ex As Exception
            Dim genFun As New GenFunction

            genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as FillGrdCategory, for the tax-head grid.
    ''' </summary>
    Public Sub FillGrdTaxSec(ByVal typ As Boolean, Optional ByVal all As String = "", Optional ByVal strKeywd As String = Nothing)

        Try

            Dim dtTaxGrid As DataTable = _FAInterfaceBLL.GetSalesMarking(Session("HoCode"), cmbStore.Value)

            If dtTaxGrid.Rows.Count > 0 And Not IsNothing(dtTaxGrid) Then
                GrdTaxSec.DataSource = dtTaxGrid
                GrdTaxSec.DataBind()
            Else

                ' Clears stale rows when the store has no tax data.
                GrdTaxSec.DataSource = Nothing
                GrdTaxSec.DataBind()
                Exit Sub
            End If
        Catch ex As Exception
            Dim genFun As New GenFunction

            genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex)

        End Try

    End Sub


    Protected Sub counterok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles counterok.ServerClick
        ' The first row's pac_gst flag chooses the branch. AndAlso keeps Rows(0) from being read
        ' when the table is empty.
        Dim dt_markingScreen As DataTable = _FAInterfaceBLL.GetMarkingScreen(Session("HoCode"))
        If dt_markingScreen.Rows.Count > 0 AndAlso dt_markingScreen.Rows(0).Item("pac_gst") = "Y" Then
            lbl_purchasetaxbased.InnerText = "Tax Based Sales Posting"

            FillGrdCategory(False, cmbStore.Value, Nothing)
            FillGrdTaxSec(False, cmbStore.Value, Nothing)
            Dim i As Integer
            With GrdCategory
                ' This must run after FillGrdCategory, because the rows and their controls exist only
                ' once the grid is bound.
                For i = 0 To GrdCategory.Rows.Count - 1
                    ' Only the rows of the current page exist in Rows, and rebinding elsewhere,
                    ' such as on paging, recreates these controls without this hiding.
                    CType(.Rows(i).FindControl("lblItemCatName"), Label).Visible = False
                    CType(.Rows(i).FindControl("txtSaleAc"), HtmlInputText).Visible = False
                    CType(.Rows(i).FindControl("txtDiscountAc"), HtmlInputText).Visible = False
                    CType(.Rows(i).FindControl("txtSaleReturnAc"), HtmlInputText).Visible = False
                    CType(.Rows(i).FindControl("txtReturnDiscountAc"), HtmlInputText).Visible = False

                Next
            End With
            ' The warning is shown only in this branch, when both grids came back empty.
            If GrdCategory.Rows.Count = 0 And GrdTaxSec.Rows.Count = 0 Then
                _genFun.RunScript(Me, "ShowError('Warning','No data Found')")
            End If
        Else
            ' Without the flag, both grids are bound and every row control stays visible.
            lbl_purchasetaxbased.InnerText = "Tax Based Sales Posting"
            FillGrdCategory(False, cmbStore.Value, Nothing)
            FillGrdTaxSec(False, cmbStore.Value, Nothing)
        End If

    End Sub

    Protected Sub GrdCategory_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles GrdCategory.PageIndexChanging
        Try
            ' The new index must be set before rebinding, so that DataBind renders the requested
            ' page.
            GrdCategory.PageIndex = e.NewPageIndex
            FillGrdCategory(False, cmbStore.Value, Nothing)

        Catch ex As Exception
            Dim genFun As New GenFunction
            genFun.AddToLogFile("FA_SaleAndVatHeadMarking: GrdCategory_PageIndexChanging:" & ex.Message)
        End Try

    End Sub

    Protected Sub GrdTaxSec_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles GrdTaxSec.PageIndexChanging
        Try
            ' Same ordering as the category grid: set the page, then rebind.
            GrdTaxSec.PageIndex = e.NewPageIndex
            FillGrdTaxSec(False, cmbStore.Value, Nothing)

        Catch ex As Exception
            Dim genFun As New GenFunction
            genFun.AddToLogFile("FA_SaleAndVatHeadMarking: GrdTaxSec_PageIndexChanging:" & ex.Message)
        End Try

    End Sub

    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSave.ServerClick
        Dim TXMarkPh As New List(Of FLIteamSalePh)

        ' An empty value means the "--Select--" placeholder is still chosen.
        If cmbStore.Value = "" Then
            _genFun.RunScript(Me, "ShowError('Warning','Please select Store');", True)
            Exit Sub
        End If

        Try

            Dim value As Object
            With GrdTaxSec

                ' Rows holds only the displayed page, so only those tax heads are collected and
                ' saved.
                For i As Integer = 0 To GrdTaxSec.Rows.Count - 1

                    Dim tXMarkPhob As New FLIteamSalePh

                    ' A blank hidden field is skipped, so that property keeps the default
                    ' FLIteamSalePh gives it rather than being set to an empty string.
                    If CType(.Rows(i).FindControl("hdnTaxname"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.tx_code = CType(.Rows(i).FindControl("hdnTaxname"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsalecgst"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalescgst = CType(.Rows(i).FindControl("hdnsalecgst"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsalesgst"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.NACC_CODESALESSGST = CType(.Rows(i).FindControl("hdnsalesgst"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsalecess"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalescess = CType(.Rows(i).FindControl("hdnsalecess"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsales"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesales = CType(.Rows(i).FindControl("hdnsales"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsalesdis"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalesdis = CType(.Rows(i).FindControl("hdnsalesdis"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnsalesret"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalesret = CType(.Rows(i).FindControl("hdnsalesret"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnSretcess"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.NACC_CODESALESRETCESS = CType(.Rows(i).FindControl("hdnSretcess"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnreturndis"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalesretdis = CType(.Rows(i).FindControl("hdnreturndis"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnSretcgst"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.Nacc_Codesalesretcgst = CType(.Rows(i).FindControl("hdnSretcgst"), HtmlInputHidden).Value
                    End If

                    If CType(.Rows(i).FindControl("hdnSretsgst"), HtmlInputHidden).Value.Trim <> "" Then
                        tXMarkPhob.NACC_CODESALESRETSGST = CType(.Rows(i).FindControl("hdnSretsgst"), HtmlInputHidden).Value
                    End If

                    ' Every object carries the same user, head office and store, taken from
                    ' session and the dropdown at save time.
                    tXMarkPhob.user_code = Session("UserCode")
                    tXMarkPhob.mh_code = Session("HoCode")
                    tXMarkPhob.st_code = cmbStore.Value
                    TXMarkPh.Add(tXMarkPhob)

                Next
            End With

            ' The list goes to the business layer in one call; its result is typed Object.
            value = _FAInterfaceBLL.SaveTaxPharmacy(TXMarkPh)


            ' A message appears only when the result is Boolean; any other result type shows
            ' nothing.
            If TypeOf value Is Boolean Then
                If CType(value, Boolean) Then

                    _genFun.RunScript(Me, "ShowError('Info','Data Saved Successfully')", True)
                    ' After a successful save only the category grid is rebound, using its default
                    ' arguments.
                    FillGrdCategory(False)
                Else

                    _genFun.RunScript(Me, "ShowError('Error','There is an Error')", True)
                End If
            End If

        Catch ex As Exception
            Dim genFun As New GenFunction

            genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex)

        End Try
    End Sub


    ''' <summary>
    ''' Adds a grouping header above the normal one. It runs each time a header row is created,
    ''' including when rows are rebuilt from view state on postback, so the group row is never lost.
    ''' </summary>
    Protected Sub GrdTaxSec_RowCreated(ByVal sender As Object, ByVal e As GridViewRowEventArgs) Handles GrdTaxSec.RowCreated
        Dim gv As GridView = Nothing
        Dim HCell As TableHeaderCell = Nothing
        Dim row As GridViewRow = Nothing
        Try

            gv = DirectCast(sender, GridView)

            If e.Row.RowType = DataControlRowType.Header Then
                row = New GridViewRow(0, 0, DataControlRowType.Header, DataControlRowState.Insert)
                HCell = New TableHeaderCell()
                ' The blank first cell sits over the tax-name column, so the group cells line up
                ' with the columns after it.
                HCell.Text = ""
                row.Cells.Add(HCell)

                HCell = New TableHeaderCell()

                HCell.Text = "Sales"
                HCell.Attributes.Add("style", "font-weight: bold;text-align: center;font-size: 17px;border-right: #eaeaea 2px solid;border-bottom: #eaeaea 2px solid; border-left: #eaeaea 2px solid;")
                ' "Sales" and "Return" each span 5 columns, so this row covers 1 + 5 + 5 = 11
                ' columns of the tax grid.
                HCell.ColumnSpan = 5
                row.Cells.Add(HCell)
                HCell = New TableHeaderCell()
                HCell.Text = "Return"
                HCell.Attributes.Add("style", "font-weight: bold;text-align: center;font-size: 17px;border-right: #eaeaea 2px solid;border-bottom: #eaeaea 2px solid; border-left: #eaeaea 2px solid;")
                HCell.ColumnSpan = 5
                row.Cells.Add(HCell)

                ' Controls(0) is the grid's inner table; inserting at index 0 places the group row
                ' above the standard header.
                gv.Controls(0).Controls.AddAt(0, row)

            End If
        Catch ex As Exception
            Dim genFun As New GenFunction
            genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same grouping header for the category grid, with narrower spans.
    ''' </summary>
    Protected Sub GrdCategory_RowCreated(ByVal sender As Object, ByVal e As GridViewRowEventArgs) Handles GrdCategory.RowCreated
        Dim gv As GridView = Nothing
        Dim HCell As TableHeaderCell = Nothing
        Dim row As GridViewRow = Nothing
        Try

            gv = DirectCast(sender, GridView)

            If e.Row.RowType = DataControlRowType.Header Then
                row = New GridViewRow(0, 0, DataControlRowType.Header, DataControlRowState.Insert)
                HCell = New TableHeaderCell()
                HCell.Text = ""
                row.Cells.Add(HCell)

                HCell = New TableHeaderCell()

                HCell.Text = "Sales"
                HCell.Attributes.Add("style", "font-weight: bold;text-align: center;font-size: 17px;border-right: #eaeaea 2px solid;border-bottom: #eaeaea 2px solid; border-left: #eaeaea 2px solid;")
                ' Here each group spans 2 columns, giving 1 + 2 + 2 = 5 columns for the category
                ' grid.
                HCell.ColumnSpan = 2
                row.Cells.Add(HCell)
                HCell = New TableHeaderCell()
                HCell.Text = "Return"
                HCell.Attributes.Add("style", "font-weight: bold;text-align: center;font-size: 17px;border-right: #eaeaea 2px solid;border-bottom: #eaeaea 2px solid; border-left: #eaeaea 2px solid;")
                HCell.ColumnSpan = 2
                row.Cells.Add(HCell)

                ' Inserted at the top of the inner table, as in the tax grid.
                gv.Controls(0).Controls.AddAt(0, row)

            End If
        Catch ex As Exception
            Dim genFun As New GenFunction
            genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex)
        End Try
    End Sub

End Class
