Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class fainterface_saleandtaxmarking_aspx
    Inherits Global.FAInterface_SaleAndTaxMarking
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/FAInterface/SaleAndTaxMarking.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/FAInterface/SaleAndTaxMarking.aspx"
            dependencies(1) = "~/FAInterface/SaleAndTaxMarking.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Sale And Tax Marking"))
        Return title
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRPatientRecord.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "css/FAIStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.min.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control8() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/listbox.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery-DT-pagination.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = __BuildControl__control3()
        Dim styleLink As HtmlLink, recordLink As HtmlLink, faiLink As HtmlLink, jqueryUiLink As HtmlLink, listBoxLink As HtmlLink, paginationLink As HtmlLink
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        styleLink = __BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        recordLink = __BuildControl__control5()
        parser.AddParsedSubObject(recordLink)
        faiLink = __BuildControl__control6()
        parser.AddParsedSubObject(faiLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
        jqueryUiLink = __BuildControl__control7()
        parser.AddParsedSubObject(jqueryUiLink)
        listBoxLink = __BuildControl__control8()
        parser.AddParsedSubObject(listBoxLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 257, True))
        paginationLink = __BuildControl__control9()
        parser.AddParsedSubObject(paginationLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(606, 11550, True))
        Return head
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal ctrl As Control)
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       <div class=""divNormalMessage"">" & vbCrLf & "                            Processing.. Please Wait..." & vbCrLf & "                           </div>" & vbCrLf & "                       "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim progress As New UpdateProgress()
        divLoadMessage = progress
        progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
        progress.ID = "divLoadMessage"
        Return progress
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllbl_purchasetaxbased() As HtmlGenericControl
        Dim labelControl As New HtmlGenericControl("label")
        lbl_purchasetaxbased = labelControl
        labelControl.TemplateControl = Me
        labelControl.ID = "lbl_purchasetaxbased"
        CType(labelControl, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:blue;")
        Dim parser As IParserAccessor = labelControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
        Return labelControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcmbStore() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        cmbStore = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "input_single2")
        selectControl.ID = "cmbStore"
        selectControl.Name = "cmbStore"
        CType(selectControl, IAttributeAccessor).SetAttribute("onclick", "return cmbStore_onclick()")
        Return selectControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcounterok() As HtmlInputButton
        Dim button As New HtmlInputButton()
        counterok = button
        button.TemplateControl = Me
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.ID = "counterok"
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.Value = "Ok"
        CType(button, IAttributeAccessor).SetAttribute("style", "margin-right: 5px; width: 95%;")
        Return button
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllbl_purchasetaxbased1() As HtmlGenericControl
        Dim labelControl As New HtmlGenericControl("label")
        lbl_purchasetaxbased1 = labelControl
        labelControl.TemplateControl = Me
        labelControl.ID = "lbl_purchasetaxbased1"
        CType(labelControl, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:blue;")
        Dim parser As IParserAccessor = labelControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
        Return labelControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllbl_ptaxseperation() As HtmlGenericControl
        Dim labelControl As New HtmlGenericControl("label")
        lbl_ptaxseperation = labelControl
        labelControl.TemplateControl = Me
        labelControl.ID = "lbl_ptaxseperation"
        CType(labelControl, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:black;")
        Dim parser As IParserAccessor = labelControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
        Return labelControl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control12(ByVal ctrl As PagerSettings)
        ctrl.Mode = PagerButtons.NumericFirstLast
        ctrl.FirstPageText = "First"
        ctrl.NextPageText = "Next"
        ctrl.PreviousPageText = "Prev."
        ctrl.LastPageText = "Last"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal ctrl As TableItemStyle)
        ctrl.CssClass = "pgr"
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            ")
        literal.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control17
        Return literal
    End Function

    Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(literal.BindingContainer, IDataItemContainer)
        literal.SetDataBoundString(0, Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control16(ByVal ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control17()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16), Nothing)
        field.HeaderText = "<b>Sl#</b>"
        field.HeaderStyle.CssClass = "grdHeader"
        field.HeaderStyle.Width = New Unit(5.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(5.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As Label
        Dim labelControl As New Label()
        labelControl.TemplateControl = Me
        labelControl.ApplyStyleSheetSkin(Me)
        labelControl.ID = "lblItemCatName"
        AddHandler labelControl.DataBinding, AddressOf __DataBinding__control20
        Return labelControl
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim labelControl As Label = CType(sender, Label)
        Dim container As IDataItemContainer = CType(labelControl.BindingContainer, IDataItemContainer)
        Dim toolTipItem As Object = container.DataItem
        labelControl.ToolTip = Convert.ToString(toolTipItem("MCC_DESC"), CultureInfo.CurrentCulture)
        Dim textItem As Object = container.DataItem
        labelControl.Text = Convert.ToString(textItem("MCC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        hiddenField.ID = "hdnItemCatCode"
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control21
        Return hiddenField
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("MC_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        hiddenField.ID = "HidItem"
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control22
        Return hiddenField
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("MCC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control19(ByVal ctrl As Control)
        Dim labelControl As Label
        Dim codeField As HtmlInputHidden, descField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                            "))
        labelControl = __BuildControl__control20()
        parser.AddParsedSubObject(labelControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        codeField = __BuildControl__control21()
        parser.AddParsedSubObject(codeField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        descField = __BuildControl__control22()
        parser.AddParsedSubObject(descField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control19), Nothing)
        field.HeaderText = "<b>Item Category</b>"
        field.HeaderStyle.CssClass = "grdHeader"
        field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        textBox.ID = "txtPurchaseAc"
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control25
        Return textBox
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("st_acc_desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnPurStCode"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control26
        Return hiddenField
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("St_Acc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control24(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control25()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control26()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control24), Nothing)
        field.HeaderText = "<b>Purchase A/C</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        textBox.ID = "txtReturnAc"
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control29
        Return textBox
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Stn_retac_desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnstnretac"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control30
        Return hiddenField
    End Function

    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("stn_retac"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control28(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control29()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control30()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control28), Nothing)
        field.HeaderText = "<b>Return A/C</b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control14(ByVal ctrl As DataControlFieldCollection)
        Dim slField As TemplateField = __BuildControl__control15()
        ctrl.Add(slField)
        Dim categoryField As TemplateField = __BuildControl__control18()
        ctrl.Add(categoryField)
        Dim purchaseField As TemplateField = __BuildControl__control23()
        ctrl.Add(purchaseField)
        Dim returnField As TemplateField = __BuildControl__control27()
        ctrl.Add(returnField)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlGrdCategory() As GridView
        Dim grid As New GridView()
        GrdCategory = grid
        grid.TemplateControl = Me
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "GrdCategory"
        grid.BorderStyle = BorderStyle.None
        grid.CellSpacing = 0
        grid.CellPadding = 4
        grid.AllowPaging = True
        grid.AutoGenerateColumns = False
        grid.CssClass = "CommonTable RulledTable GrdCategory"
        grid.PageSize = 15
        grid.GridLines = GridLines.None
        grid.Width = New Unit(100.0R, UnitType.Percentage)
        CType(grid, IAttributeAccessor).SetAttribute("header-style", "grdHeader")
        __BuildControl__control12(grid.PagerSettings)
        __BuildControl__control13(grid.PagerStyle)
        __BuildControl__control14(grid.Columns)
        Return grid
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtSave() As HtmlInputButton
        Dim button As New HtmlInputButton()
        btSave = button
        button.TemplateControl = Me
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.ID = "btSave"
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.Value = "Save"
        CType(button, IAttributeAccessor).SetAttribute("title", "Save [Alt+S]")
        CType(button, IAttributeAccessor).SetAttribute("style", "margin-right: 5px; width: 100px;")
        Return button
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control31(ByVal ctrl As PagerSettings)
        ctrl.Mode = PagerButtons.NumericFirstLast
        ctrl.FirstPageText = "First"
        ctrl.NextPageText = "Next"
        ctrl.PreviousPageText = "Prev."
        ctrl.LastPageText = "Last"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control32(ByVal ctrl As TableItemStyle)
        ctrl.CssClass = "pgr"
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As Label
        Dim labelControl As New Label()
        labelControl.TemplateControl = Me
        labelControl.ApplyStyleSheetSkin(Me)
        labelControl.ID = "lblTaxName"
        AddHandler labelControl.DataBinding, AddressOf __DataBinding__control36
        Return labelControl
    End Function

    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim labelControl As Label = CType(sender, Label)
        Dim container As IDataItemContainer = CType(labelControl.BindingContainer, IDataItemContainer)
        Dim toolTipItem As Object = container.DataItem
        labelControl.ToolTip = Convert.ToString(toolTipItem("TXC_DESC"), CultureInfo.CurrentCulture)
        Dim textItem As Object = container.DataItem
        labelControl.Text = Convert.ToString(textItem("TXC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        hiddenField.ID = "hdnTaxname"
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control37
        Return hiddenField
    End Function

    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("TX_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control38() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        hiddenField.ID = "hdntaxdesc"
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control38
        Return hiddenField
    End Function

    Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("TXC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control35(ByVal ctrl As Control)
        Dim labelControl As Label
        Dim codeField As HtmlInputHidden, descField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        labelControl = __BuildControl__control36()
        parser.AddParsedSubObject(labelControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        codeField = __BuildControl__control37()
        parser.AddParsedSubObject(codeField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        descField = __BuildControl__control38()
        parser.AddParsedSubObject(descField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control35), Nothing)
        field.HeaderText = "<b>Tax Name</b>"
        field.HeaderStyle.CssClass = "grdHeader"
        field.HeaderStyle.Width = New Unit(5.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(5.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtpurchase"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control41
        Return textBox
    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Purchase_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnpurchase"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control42
        Return hiddenField
    End Function

    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchase"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control40(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control41()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control42()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control40), Nothing)
        field.HeaderText = "<b>Purchase</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtPurcgst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control45
        Return textBox
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Purchasecgst_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnPurcgst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control46
        Return hiddenField
    End Function

    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchasecgst"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control44(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control45()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control46()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control44), Nothing)
        field.HeaderText = "<b>CGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtpursgst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control49
        Return textBox
    End Function

    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("purchasesgst_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnpursgst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control50
        Return hiddenField
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchasesgst"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control48(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control49()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control50()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control48), Nothing)
        field.HeaderText = "<b>SGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control53() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtpurigst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control53
        Return textBox
    End Function

    Public Sub __DataBinding__control53(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("PURCHASEIGST_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control54() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnpurigst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control54
        Return hiddenField
    End Function

    Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("NACC_CODEPURCHASEIGST"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control52(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control53()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control54()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control51() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control52), Nothing)
        field.HeaderText = "<b>IGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control57() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtpurcess"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control57
        Return textBox
    End Function

    Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("PURCHASECESS_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control58() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnpurcess"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control58
        Return hiddenField
    End Function

    Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("NACC_CODEPURCHASECESS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control56(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control57()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control58()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control55() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control56), Nothing)
        field.HeaderText = "<b>CESS Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Purchase"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control61() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtReturn"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control61
        Return textBox
    End Function

    Public Sub __DataBinding__control61(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Return_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control62() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnreturn"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control62
        Return hiddenField
    End Function

    Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchaseret"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control60(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control61()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control62()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control59() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control60), Nothing)
        field.HeaderText = "<b>Return </b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control65() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtRetcgst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control65
        Return textBox
    End Function

    Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Returncgst_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control66() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnretcgst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control66
        Return hiddenField
    End Function

    Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchaseretcgst"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control64(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control65()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control66()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control63() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control64), Nothing)
        field.HeaderText = "<b>Return CGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control69() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtRetsgst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control69
        Return textBox
    End Function

    Public Sub __DataBinding__control69(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("Returnsgst_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control70() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnretsgst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control70
        Return hiddenField
    End Function

    Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchaseretsgst"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control68(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control69()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control70()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control67() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control68), Nothing)
        field.HeaderText = "<b>Return SGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control73() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtRetigst"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control73
        Return textBox
    End Function

    Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("ReturnIgst_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control74() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnretigst"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control74
        Return hiddenField
    End Function

    Public Sub __DataBinding__control74(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("NACC_CODEPURCHASERETIGST"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control72(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control73()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control74()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control71() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control72), Nothing)
        field.HeaderText = "<b>Return IGST Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control77() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtRetcess"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control77
        Return textBox
    End Function

    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As IDataItemContainer = CType(textBox.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        textBox.Value = Convert.ToString(dataItem("ReturnCess_Desc"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control78() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hiddenField.TemplateControl = Me
        hiddenField.ID = "hdnretcess"
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hiddenField.DataBinding, AddressOf __DataBinding__control78
        Return hiddenField
    End Function

    Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As EventArgs)
        Dim hiddenField As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(hiddenField.BindingContainer, IDataItemContainer)
        Dim dataItem As Object = container.DataItem
        hiddenField.Value = Convert.ToString(dataItem("Nacc_Codepurchaseretcess"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control76(ByVal ctrl As Control)
        Dim textBox As HtmlInputText
        Dim hiddenField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        textBox = __BuildControl__control77()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
        hiddenField = __BuildControl__control78()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control75() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control76), Nothing)
        field.HeaderText = "<b>Return CESS Account</b>"
        field.HeaderStyle.CssClass = "grdHeader Return"
        field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
        field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control33(ByVal ctrl As DataControlFieldCollection)
        Dim taxNameField As TemplateField = __BuildControl__control34()
        ctrl.Add(taxNameField)
        Dim returnIgstField As TemplateField, returnCessField As TemplateField
        Dim purchaseField As TemplateField = __BuildControl__control39()
        ctrl.Add(purchaseField)
        Dim cgstField As TemplateField = __BuildControl__control43()
        ctrl.Add(cgstField)
        Dim sgstField As TemplateField = __BuildControl__control47()
        ctrl.Add(sgstField)
        Dim igstField As TemplateField = __BuildControl__control51()
        ctrl.Add(igstField)
        Dim cessField As TemplateField = __BuildControl__control55()
        ctrl.Add(cessField)
        Dim returnField As TemplateField = __BuildControl__control59()
        ctrl.Add(returnField)
        Dim returnCgstField As TemplateField = __BuildControl__control63()
        ctrl.Add(returnCgstField)
        Dim returnSgstField As TemplateField = __BuildControl__control67()
        ctrl.Add(returnSgstField)
        returnIgstField = __BuildControl__control71()
        ctrl.Add(returnIgstField)
        returnCessField = __BuildControl__control75()
        ctrl.Add(returnCessField)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlGrdTaxSec() As GridView
        Dim grid As New GridView()
        GrdTaxSec = grid
        grid.TemplateControl = Me
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "GrdTaxSec"
        grid.BorderStyle = BorderStyle.None
        grid.CellSpacing = 0
        grid.CellPadding = 6
        grid.AllowPaging = True
        grid.AutoGenerateColumns = False
        grid.CssClass = "CommonTable RulledTable GrdTaxSec"
        grid.PageSize = 15
        grid.GridLines = GridLines.None
        CType(grid, IAttributeAccessor).SetAttribute("header-style", "grdHeader")
        CType(grid, IAttributeAccessor).SetAttribute("style", "width:100%;")
        __BuildControl__control31(grid.PagerSettings)
        __BuildControl__control32(grid.PagerStyle)
        __BuildControl__control33(grid.Columns)
        Return grid
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnAttrId() As HtmlInputHidden
        Dim hiddenField As New HtmlInputHidden()
        hdnAttrId = hiddenField
        hiddenField.TemplateControl = Me
        CType(hiddenField, IAttributeAccessor).SetAttribute("type", "hidden")
        hiddenField.ID = "hdnAttrId"
        Return hiddenField
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control11(ByVal ctrl As Control)
        Dim taxBasedLabel As HtmlGenericControl
        Dim storeSelect As HtmlSelect
        Dim okButton As HtmlInputButton
        Dim taxBasedLabel1 As HtmlGenericControl, taxSeparationLabel As HtmlGenericControl
        Dim categoryGrid As GridView
        Dim saveButton As HtmlInputButton
        Dim taxGrid As GridView
        Dim attrIdField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12156, 262, True))
        taxBasedLabel = __BuildControllbl_purchasetaxbased()
        parser.AddParsedSubObject(taxBasedLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  </tr> " & vbCrLf & "                  <tr>" & vbCrLf & "                  <td width=""10%"">" & vbCrLf & "                  Store" & vbCrLf & "                  </td>" & vbCrLf & "                  <td width= ""40%"">" & vbCrLf & "                   "))
        storeSelect = __BuildControlcmbStore()
        parser.AddParsedSubObject(storeSelect)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  <td width= ""16%"">" & vbCrLf & "                  "))
        okButton = __BuildControlcounterok()
        parser.AddParsedSubObject(okButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  <td>" & vbCrLf & "                  "))
        taxBasedLabel1 = __BuildControllbl_purchasetaxbased1()
        parser.AddParsedSubObject(taxBasedLabel1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  </tr>" & vbCrLf & "                  <tr>" & vbCrLf & "                  <td colspan=""3""></td>" & vbCrLf & "                  <td>" & vbCrLf & "                  "))
        taxSeparationLabel = __BuildControllbl_ptaxseperation()
        parser.AddParsedSubObject(taxSeparationLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12418, 397, True))
        categoryGrid = __BuildControlGrdCategory()
        parser.AddParsedSubObject(categoryGrid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div id=""divFooterTools"" class=""LGBorder LGShadow"">" & vbCrLf & "                                "))
        saveButton = __BuildControlbtSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12815, 377, True))
        taxGrid = __BuildControlGrdTaxSec()
        parser.AddParsedSubObject(taxGrid)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13192, 301, True))
        attrIdField = __BuildControlhdnAttrId()
        parser.AddParsedSubObject(attrIdField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel1 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control11))
        panel.ID = "UpdatePanel1"
        If TypeOf panel Is IAttributeAccessor Then CType(panel, IAttributeAccessor).SetAttribute("style", "margin-left: 3px")
        Return panel
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim manager As ScriptManager
        Dim progress As UpdateProgress
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        manager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(manager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "                "))
        progress = __BuildControldivLoadMessage()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "             <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none"">" & vbCrLf & "                 </div>" & vbCrLf & "                 <div class=""spacerdiv"">" & vbCrLf & "            </div>" & vbCrLf & "            <div class=""spacerdiv"">" & vbCrLf & "            </div>" & vbCrLf & "                 "))
        panel = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "    " & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return form
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal ctrl As fainterface_saleandtaxmarking_aspx)
        InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = __BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "<div id=""divErrorMessage"" style="""">" & vbCrLf & "    </div>" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 696834863
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
