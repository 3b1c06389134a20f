' Maps account heads for purchase and tax posting of one chosen store. On first load the store
' list is bound. The OK button reads the store's two posting flags, then chooses which of the
' category and tax grids to show and which account fields to hide in the tax grid. The shared
' LoadAjax web method returns an HTML list of matching accounts whose links call the page script's
' SelectPurchase. Save reads account codes from hidden fields in each grid row and passes two
' lists to the business layer.
Imports System
Imports System.Web
Imports System.Data
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Microsoft.VisualBasic
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.Services

Partial Class FAInterface_SaleAndTaxMarking
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' A page object is created for each request, so these instances last one request only; the
    ''' shared LoadAjax cannot reach them and creates its own.
    ''' </summary>
    Dim _genFun As New GenFunction
    Dim _FAInterfaceBLL As New FAInterfaceBLL

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genFun.CheckSession()

            If Not IsPostBack Then 'Load drop down items for Store
                ' This item's empty value is what counterok_Click and btSave_Click treat as no
                ' store chosen.
                Dim ddlTabSel As ListItem = New ListItem("--Select--", "")
                Dim dt As DataTable = _FAInterfaceBLL.GetStoreMaster("")
                cmbStore.DataSource = dt
                cmbStore.DataTextField = "Psc_Desc"
                cmbStore.DataValueField = "St_Code"
                cmbStore.DataBind()
                cmbStore.Items.Insert(0, ddlTabSel)
            End If

        Catch ex As Exception
            ' On failure the error is only logged, and the store list stays unbound.
            _genFun.AddToLogFile("FA_SaleAndTaxMarking: Page_Load:" + ex.Message, Nothing, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' A page method must be Shared and runs without the page's controls. It reads the keys Type,
    ''' sFilter and CtrlId; a missing key throws, which is caught and returns "Error Happens" in
    ''' place of a list.
    ''' </summary>
    <WebMethod()>
    Public Shared Function LoadAjax(ByVal paramData As Dictionary(Of String, String)) As String
        Dim _FAInterfaceBLL As New FAInterfaceBLL
        Dim dt As DataTable
        Dim sbGLData As StringBuilder = New StringBuilder

        Try
            ' Len of a missing session value is 0, so an absent or empty UserCode gives the
            ' expired message, not an exception.
            If Len(HttpContext.Current.Session("UserCode")) <= 0 Then
                'Session expired
                sbGLData.AppendLine("<Ul>")
                sbGLData.AppendLine("<li><a><span style='color:red'>Session Expired</span></a><li>")
                sbGLData.AppendLine("</Ul>")
                Return sbGLData.ToString
            End If

            ' Only the "Purchase" type builds a list; any other type returns an empty string.
            If paramData("Type") = "Purchase" Then
                dt = _FAInterfaceBLL.GetAccountMaster(paramData("sFilter"))
                If dt.Rows.Count > 0 Then
                    sbGLData.AppendLine("<Ul>")
                End If

                For Each dr As DataRow In dt.Rows
                    ' Description and control id are quoted string arguments. The account code is
                    ' written without quotes, so SelectPurchase gets it as a number literal. The
                    ' visible text is the description with the filter highlighted.
                    sbGLData.AppendLine("<li><a href=" + Chr(34) + "javascript:SelectPurchase('" + ScriptArg(dr("CACC_DESC").ToString) + "'," & ScriptArg(dr("NACC_CODE").ToString) & ",'" & ScriptArg(paramData("CtrlId")) & "');" + Chr(34) + ">" & HighlightMatch(dr("CACC_DESC").ToString, paramData("sFilter")) & "</a></li>")
                Next
                If dt.Rows.Count > 0 Then
                    sbGLData.AppendLine("</Ul>")

                Else
                    ' With no matching accounts the caller gets a one-item "No Data Found" list
                    ' instead of an empty string.
                    sbGLData.AppendLine("<Ul>")
                    sbGLData.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                    sbGLData.AppendLine("</Ul>")
                    Return sbGLData.ToString
                End If
            End If
            Return sbGLData.ToString
        Catch ex As Exception
            Dim _genFun = New GenFunction
            _genFun.AddToLogFile("Failed to LoadAjax :" + ex.Message, Nothing, "", "")
            Return ("Error Happens")
        End Try

    End Function
    Private Shared Function ScriptArg(ByVal value As String) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(value).Replace("%", "\u0025"))
    End Function
    ''' <summary>
    ''' HTML-encodes text and wraps each case-insensitive literal occurrence of filter in a red
    ''' span. Regex.Escape makes characters such as "." or "(" match only themselves. For text "Cash
    ''' Account" and filter "acc", the result is "Cash &lt;span
    ''' style='color:red'&gt;acc&lt;/span&gt;ount".
    ''' </summary>
    Private Shared Function HighlightMatch(ByVal text As String, ByVal filter As String) As String
        If String.IsNullOrEmpty(filter) Then Return HttpUtility.HtmlEncode(text)
        Dim sb As New StringBuilder
        Dim pos As Integer = 0
        For Each m As Match In Regex.Matches(text, Regex.Escape(filter), RegexOptions.IgnoreCase)
            sb.Append(HttpUtility.HtmlEncode(text.Substring(pos, m.Index - pos)))
            ' The filter itself is appended, not the matched slice, so the highlight shows the
            ' filter's letter case. In the example above, "Acc" is shown as "acc".
            sb.Append("<span style='color:red'>").Append(HttpUtility.HtmlEncode(filter)).Append("</span>")
            pos = m.Index + m.Length
        Next
        ' Adds the tail after the last match. With no match, pos is still 0 and the whole text is
        ' encoded.
        sb.Append(HttpUtility.HtmlEncode(text.Substring(pos)))
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Binds the category grid from GetSaleAndTaxMarking for the session's HoCode and the selected
    ''' store. The grid's current PageIndex decides which page is shown.
    ''' </summary>
    Sub FillGrdCategory(ByVal typ As Boolean, Optional ByVal all As String = "", Optional ByVal strKeywd As String = Nothing)
        Try
            Dim dt As DataTable = _FAInterfaceBLL.GetSaleAndTaxMarking(Session("HoCode"), cmbStore.Value)
            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                GrdCategory.DataSource = dt
                GrdCategory.DataBind()
            Else
                ' Binding Nothing clears rows left from an earlier store before the warning is
                ' shown.
                GrdCategory.DataSource = Nothing
                GrdCategory.DataBind()
                _genFun.RunScript(Me, "ShowError('Warning','No data Found')", False)
                Exit Sub
            End If
        Catch ex As Exception
            ' Errors are logged with method name and request URL, and the grid keeps whatever it
            ' showed before.
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as FillGrdCategory, but filled from GetTaxMarking into the tax grid.
    ''' </summary>
    Sub FillGrdTaxSec(ByVal typ As Boolean, Optional ByVal all As String = "", Optional ByVal strKeywd As String = Nothing)
        Try
            Dim dt As DataTable = _FAInterfaceBLL.GetTaxMarking(Session("HoCode"), cmbStore.Value)
            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                GrdTaxSec.DataSource = dt
                GrdTaxSec.DataBind()
            Else
                GrdTaxSec.DataSource = Nothing
                GrdTaxSec.DataBind()
                _genFun.RunScript(Me, "ShowError('Warning','No data Found')", False)
                Exit Sub
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    Protected Sub counterok_Click(sender As Object, e As EventArgs) Handles counterok.ServerClick
        'Purchase account and tax account separate
        Dim dt As DataTable = _FAInterfaceBLL.GetStoreMaster(cmbStore.Value)
        ' With no store chosen the look-up returns every store, and a store gone since the list was
        ' filled returns none: neither has flags of its own to show.
        If cmbStore.Value = "" Or dt.Rows.Count = 0 Then
            ' Shows a warning and stops before either grid or label changes.
            _genFun.RunScript(Me, "ShowError('Warning','Please select Store');", True)
            Exit Sub
        End If
        ' Four cases from two Y/N flags. Tax-based posting hides the category grid and shows only
        ' the tax grid. Category-based posting shows both grids. The separation flag then decides
        ' which tax-grid account boxes stay visible.
        If (dt.Rows(0).Item("Psc_Purchasetaxbased") = "Y") Then
            lbl_purchasetaxbased.InnerText = "Tax Based Purchase Posting"
            If (dt.Rows(0).Item("Psc_Ptaxseperation") = "Y") Then
                lbl_ptaxseperation.InnerText = "Purchase and Tax posting separate Account Heads"
                GrdCategory.Visible = False
                FillGrdTaxSec(False, cmbStore.Value, Nothing)

            Else
                lbl_ptaxseperation.InnerText = "Purchase and Tax posting together into a Account Head"
                GrdCategory.Visible = False
                FillGrdTaxSec(False, cmbStore.Value, Nothing)
                ' Together-posting with tax-based purchase hides the per-tax CGST, SGST, IGST and
                ' cess boxes for purchase and return. Only the single purchase and return boxes
                ' remain. This acts on the rows just bound, so it must follow FillGrdTaxSec; a
                ' later rebind, as in paging, does not repeat it.
                With GrdTaxSec
                    For i As Integer = 0 To GrdTaxSec.Rows.Count - 1
                        .Rows(i).FindControl("txtPurcgst").Visible = False
                        .Rows(i).FindControl("txtpursgst").Visible = False
                        .Rows(i).FindControl("txtpurigst").Visible = False
                        .Rows(i).FindControl("txtpurcess").Visible = False


                        .Rows(i).FindControl("txtRetcgst").Visible = False
                        .Rows(i).FindControl("txtRetsgst").Visible = False
                        .Rows(i).FindControl("txtRetigst").Visible = False
                        .Rows(i).FindControl("txtRetcess").Visible = False

                    Next
                End With

            End If

        Else
            lbl_purchasetaxbased.InnerText = "Item Category Based Purchase Posting"
            If (dt.Rows(0).Item("Psc_Ptaxseperation") = "Y") Then
                lbl_ptaxseperation.InnerText = "Purchase and Tax posting separate Account Heads"
                GrdCategory.Visible = True
                FillGrdCategory(False, cmbStore.Value, Nothing)
                FillGrdTaxSec(False, cmbStore.Value, Nothing)
            Else
                lbl_ptaxseperation.InnerText = "Purchase and Tax posting together into a Account Head"
                GrdCategory.Visible = True
                FillGrdCategory(False, cmbStore.Value, Nothing)
                FillGrdTaxSec(False, cmbStore.Value, Nothing)
                ' Here it is the reverse: the single purchase and return boxes are hidden, and the
                ' per-tax boxes stay. Like above, it must run after the grid is filled.
                With GrdTaxSec
                    For i As Integer = 0 To GrdTaxSec.Rows.Count - 1
                        .Rows(i).FindControl("txtpurchase").Visible = False
                        .Rows(i).FindControl("txtReturn").Visible = False

                    Next
                End With
            End If
        End If


    End Sub
    ''' <summary>
    ''' A GridView does not page by itself. The new index must be set and the data bound again, or
    ''' the old page stays on screen.
    ''' </summary>
    Protected Sub GrdCategory_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles GrdCategory.PageIndexChanging
        Try
            GrdCategory.PageIndex = e.NewPageIndex
            FillGrdCategory(False, cmbStore.Value, Nothing)
        Catch ex As Exception
            _genFun.AddToLogFile("FA_SaleAndTaxMarking: GrdCategory_PageIndexChanging:" + ex.Message, Nothing, "", "")
        End Try
    End Sub
    Protected Sub GrdTaxSec_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles GrdTaxSec.PageIndexChanging
        Try
            GrdTaxSec.PageIndex = e.NewPageIndex
            FillGrdTaxSec(False, cmbStore.Value, Nothing)
        Catch ex As Exception
            _genFun.AddToLogFile("FA_SaleAndTaxMarking: GrdTaxSec_PageIndexChanging:" + ex.Message, Nothing, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one FIPurchaseTax for each category row and one FLTaxMarking for each tax row, all
    ''' stamped with the session's HoCode and the selected store, then saves both lists.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.ServerClick
        Dim itemList As List(Of FIPurchaseTax) = New List(Of FIPurchaseTax)
        Dim taxitemList As List(Of FLTaxMarking) = New List(Of FLTaxMarking)


        If cmbStore.Value = "" Then
            _genFun.RunScript(Me, "ShowError('Warning','Please select Store');", True)
            Exit Sub
        End If
        Try
            With GrdCategory
                ' GridView.Rows holds only the rows of the current page, so only those rows are
                ' collected and saved.
                For i As Integer = 0 To GrdCategory.Rows.Count - 1

                    Dim item As FIPurchaseTax = New FIPurchaseTax
                    ' A blank hidden field leaves the matching property at its default, not an
                    ' empty string or zero set here.
                    If CType(.Rows(i).FindControl("HidItem"), HtmlInputHidden).Value.Trim() <> "" Then
                        item.st_name = CType(.Rows(i).FindControl("HidItem"), HtmlInputHidden).Value
                    End If
                    If CType(.Rows(i).FindControl("hdnItemCatCode"), HtmlInputHidden).Value.Trim() <> "" Then
                        item.mc_code = CType(.Rows(i).FindControl("hdnItemCatCode"), HtmlInputHidden).Value
                    End If
                    If CType(.Rows(i).FindControl("hdnPurStCode"), HtmlInputHidden).Value.Trim() <> "" Then
                        ' CInt throws on a non-numeric value. The catch below then logs it, and
                        ' since both saves come after both loops, nothing is saved.
                        item.st_acc = CInt(CType(.Rows(i).FindControl("hdnPurStCode"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnstnretac"), HtmlInputHidden).Value.Trim() <> "" Then
                        item.stn_retac = CInt(CType(.Rows(i).FindControl("hdnstnretac"), HtmlInputHidden).Value)
                    End If
                    item.mh_code = Session("HoCode")
                    item.st_code = cmbStore.Value
                    itemList.Add(item)

                Next
            End With
            With GrdTaxSec
                For i As Integer = 0 To GrdTaxSec.Rows.Count - 1

                    Dim taxitem As FLTaxMarking = New FLTaxMarking
                    If CType(.Rows(i).FindControl("hdnTaxname"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.TX_CODE = CType(.Rows(i).FindControl("hdnTaxname"), HtmlInputHidden).Value
                    End If
                    If CType(.Rows(i).FindControl("hdntaxdesc"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.TXC_DESC = CType(.Rows(i).FindControl("hdntaxdesc"), HtmlInputHidden).Value
                    End If
                    If CType(.Rows(i).FindControl("hdnPurcgst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASECGST = CInt(CType(.Rows(i).FindControl("hdnPurcgst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnpursgst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASESGST = CInt(CType(.Rows(i).FindControl("hdnpursgst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnpurigst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASEIGST = CInt(CType(.Rows(i).FindControl("hdnpurigst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnpurcess"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASECESS = CInt(CType(.Rows(i).FindControl("hdnpurcess"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnpurchase"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASE = CInt(CType(.Rows(i).FindControl("hdnpurchase"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnretcgst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASERETCGST = CInt(CType(.Rows(i).FindControl("hdnretcgst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnretsgst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASERETSGST = CInt(CType(.Rows(i).FindControl("hdnretsgst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnretigst"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASERETIGST = CInt(CType(.Rows(i).FindControl("hdnretigst"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnretcess"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASERETCESS = CInt(CType(.Rows(i).FindControl("hdnretcess"), HtmlInputHidden).Value)
                    End If
                    If CType(.Rows(i).FindControl("hdnreturn"), HtmlInputHidden).Value.Trim() <> "" Then
                        taxitem.NACC_CODEPURCHASERET = CInt(CType(.Rows(i).FindControl("hdnreturn"), HtmlInputHidden).Value)
                    End If

                    taxitem.mh_code = Session("HoCode")
                    taxitem.st_code = cmbStore.Value
                    taxitemList.Add(taxitem)

                Next
            End With

            ' The result is held as Object. And does not short-circuit, so SaveItemTax runs even
            ' when SaveStoremark returned False.
            Dim isSaved As Object = _FAInterfaceBLL.SaveStoremark(itemList)
            isSaved = isSaved And _FAInterfaceBLL.SaveItemTax(taxitemList)
            Dim dt As DataTable = _FAInterfaceBLL.GetStoreMaster(cmbStore.Value)

            ' A message is shown only when the combined result is a Boolean; otherwise nothing is
            ' reported to the user.
            If TypeOf (isSaved) Is Boolean Then
                If isSaved Then
                    _genFun.RunScript(Me, "ShowError('Info','Data Saved Successfully')", True)
                    ' This reloads only the category grid, and only for category-based stores. The
                    ' tax grid is left as it was bound before saving.
                    If (dt.Rows(0).Item("Psc_Purchasetaxbased") = "N") Then
                        FillGrdCategory(False, "", Nothing)
                    End If
                Else
                    _genFun.RunScript(Me, "ShowError('Error','There is an Error')", True)
                End If
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
