Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class pharmacy_search_aspx
    Inherits Global.Pharmacy_Search
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Pharmacy/Search.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(7) As String
            dependencies(0) = "~/Pharmacy/Search.aspx"
            dependencies(1) = "~/Pharmacy/PharmacyHome.master"
            dependencies(2) = "~/Pharmacy/PharmacyHome.master.vb"
            dependencies(3) = "~/UIComponents/Alerts.ascx"
            dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
            dependencies(5) = "~/UIComponents/ToolBar.ascx"
            dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
            dependencies(7) = "~/Pharmacy/Search.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
    End Sub

    Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 18406, True)
        __w.Write(Session("SepCashColl"))
        Me.WriteUTF8ResourceString(__w, 18406, 1275, True)
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("from")))
        Me.WriteUTF8ResourceString(__w, 19681, 506, True)
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("from")))
        Me.WriteUTF8ResourceString(__w, 20187, 275, True)
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 20462, 6404, True)
        __w.Write(Session("HoCode"))
        __w.Write("';" & vbCrLf & "                        var OuCode = '")
        __w.Write(Session("PHCode"))
        Me.WriteUTF8ResourceString(__w, 26866, 476, True)
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 27342, 4325, True)
        __w.Write(DateTime.Today.ToString("dd MMM yyyy"))
        __w.Write("');" & vbCrLf & vbCrLf & "            $('#txtSelectedDate').val('")
        __w.Write(DateTime.Today.ToString("dd/MM/yyyy"))
        Me.WriteUTF8ResourceString(__w, 31667, 17100, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"">Processing.. Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        Me.divLoadMessage = ctrl
        ctrl.TemplateControl = Me
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        ctrl.ID = "divLoadMessage"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhideditrights() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hideditrights = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hideditrights"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden1() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.Hidden1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "Hidden1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidDecimal() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidDecimal = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidDecimal"
        ctrl.Value = "2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden2() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.Hidden2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "Hidden2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span1"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("From"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtFDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtFDate"
        ctrl.Name = "txtFDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan2() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span2 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span2"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 0px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("To"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtTDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtTDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtTDate"
        ctrl.Name = "txtTDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan3() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span3 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span3"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Bill#"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtBillno() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtBillno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBillno"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        ctrl.Name = "txtBillno"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan5() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span5 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span5"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Patient ID"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPatientNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatientNo"
        ctrl.Name = "txtPatientNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan4() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span4 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span4"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Patient Name"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPatientName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatientName"
        ctrl.Name = "txtPatientName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan6() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span6 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span6"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Bill Type"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim item As New ListItem()
        item.Value = "ALL"
        item.Text = "All"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As ListItem
        Dim item As New ListItem()
        item.Value = "C"
        item.Text = "Cash"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Credit"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As ListItem
        Dim item As New ListItem()
        item.Value = "M"
        item.Text = "Complimentary"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As ListItem
        Dim item As New ListItem()
        item.Value = "I"
        item.Text = "InPatient"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "OpCredit"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As ListItemCollection)
        Dim allItem As ListItem = Me.__BuildControl__control5()
        __ctrl.Add(allItem)
        Dim cashItem As ListItem = Me.__BuildControl__control6()
        __ctrl.Add(cashItem)
        Dim creditItem As ListItem = Me.__BuildControl__control7()
        __ctrl.Add(creditItem)
        Dim complimentaryItem As ListItem = Me.__BuildControl__control8()
        __ctrl.Add(complimentaryItem)
        Dim inPatientItem As ListItem = Me.__BuildControl__control9()
        __ctrl.Add(inPatientItem)
        Dim opCreditItem As ListItem = Me.__BuildControl__control10()
        __ctrl.Add(opCreditItem)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlBill() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlBill = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "ddlBill")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 95%;")
        ctrl.TabIndex = CShort(6)
        Me.__BuildControl__control4(ctrl.Items)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan8() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span8 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span8"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Item Name"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtItem() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtItem = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtItem"
        ctrl.Name = "txtItem"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "7")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan9() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span9 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span9"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Doctor"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDoctor() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDoctor = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDoctor"
        ctrl.Name = "txtDoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "8")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhiddocode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hiddocode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hiddocode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidItemCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.HidItemCode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "HidItemCode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan7() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span7 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span7"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Phone #"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPhNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPhNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPhNo"
        ctrl.Name = "txtPhNo"
        ctrl.MaxLength = 11
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "9")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSpan10() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.Span10 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Span10"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextLabel")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("User"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtUser() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtUser = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtUser"
        ctrl.Name = "txtUser"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "10")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidUserCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidUserCode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidUserCode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnShowData() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnShowData = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnShowData"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "10")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "Search [Alt+R]"
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 5px;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As PagerSettings)
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control16
        Return ctrl
    End Function

    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal __ctrl As Control)
        Dim serialNumber As DataBoundLiteralControl = Me.__BuildControl__control16()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(serialNumber)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(3.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(3.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15), Nothing)
        field.HeaderText = "Sl#"
        Me.__BuildControl__control17(field.HeaderStyle)
        Me.__BuildControl__control18(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "max-width: 122px !important;")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(_genFun.GetDateString(CDate(Me.Eval("BMD_DATE")), "dd/MM/yyyy hh:mm:ss tt"), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(Me.Eval("BMD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(5, 4)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <input id=""cancel"" type=""hidden"" data-cancel='")
        ctrl.SetStaticString(1, "' class=""noclass"" />" & vbCrLf & "                                        <input id=""fapost"" type=""hidden"" data-oucode='")
        ctrl.SetStaticString(2, "' data-ipop='")
        ctrl.SetStaticString(3, "' data-cacr='")
        ctrl.SetStaticString(4, "' class=""noclass"">" & vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control22
        Return ctrl
    End Function

    Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("BMC_CANCEL"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("OU_CODE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(Me.Eval("BMC_IPOP"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(Me.Eval("BMC_CACR"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As Control)
        Dim dateLabel As Label
        Dim hiddenFields As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        dateLabel = Me.__BuildControl__control21()
        parser.AddParsedSubObject(dateLabel)
        hiddenFields = Me.__BuildControl__control22()
        parser.AddParsedSubObject(hiddenFields)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20), Nothing)
        field.HeaderText = "Bill Date"
        Me.__BuildControl__control23(field.HeaderStyle)
        Me.__BuildControl__control24(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control27
        Return ctrl
    End Function

    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("BM_NO"), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(Me.Eval("BM_NO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <input id=""slno"" type=""hidden"" data-slno='")
        ctrl.SetStaticString(1, "' class=""noclass"" />" & vbCrLf & "                                        <input id=""opcslno"" type=""hidden"" data-opcslno='")
        ctrl.SetStaticString(2, "' class=""noclass"" />" & vbCrLf & "                                        <input id=""hidDmc_Slno"" type=""hidden"" data-dmcslno='")
        ctrl.SetStaticString(3, "' class=""noclass"" />" & vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control28
        Return ctrl
    End Function

    Public Sub __DataBind__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("BMC_SLNO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("OPC_SLNO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(Me.Eval("Dmc_Slno"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As Control)
        Dim billLabel As Label
        Dim hiddenFields As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        billLabel = Me.__BuildControl__control27()
        parser.AddParsedSubObject(billLabel)
        hiddenFields = Me.__BuildControl__control28()
        parser.AddParsedSubObject(hiddenFields)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26), Nothing)
        field.HeaderText = "Bill#"
        Me.__BuildControl__control29(field.HeaderStyle)
        Me.__BuildControl__control30(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control33
        Return ctrl
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(IIf(Me.Eval("BMC_CACR") = "O", "OP Credit", IIf(Me.Eval("BMC_CACR") = "C", "Cash", IIf(Me.Eval("BMC_CACR") = "R", "Credit", IIf(Me.Eval("BMC_CACR") = "M", "Complimentary", IIf(Me.Eval("BMC_CACR") = "I", "Inpatient", "Cash"))))), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(IIf(Me.Eval("BMC_CACR") = "O", "OP Credit", IIf(Me.Eval("BMC_CACR") = "C", "Cash", IIf(Me.Eval("BMC_CACR") = "R", "Credit", IIf(Me.Eval("BMC_CACR") = "M", "Complimentary", IIf(Me.Eval("BMC_CACR") = "I", "Inpatient", "Cash"))))), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As Control)
        Dim typeLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        typeLabel = Me.__BuildControl__control33()
        parser.AddParsedSubObject(typeLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(12.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(12.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control32), Nothing)
        field.HeaderText = "Bill Type"
        Me.__BuildControl__control34(field.HeaderStyle)
        Me.__BuildControl__control35(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control38
        Return ctrl
    End Function

    Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <input id=""colldate"" type=""hidden"" data-colldate='")
        ctrl.SetStaticString(1, "' class=""noclass"" />" & vbCrLf & "                                        <input id=""hidCncode"" type=""hidden"" value='")
        ctrl.SetStaticString(2, "' class=""noclass"" />" & vbCrLf & "                                        <input id=""hidCashclose"" type=""hidden"" value='")
        ctrl.SetStaticString(3, "' class=""noclass"" />" & vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control39
        Return ctrl
    End Function

    Public Sub __DataBind__control39(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("BMD_COLLDATE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("BMC_COLLCNCODE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(Me.Eval("Closecount"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control37(ByVal __ctrl As Control)
        Dim patientLabel As Label
        Dim hiddenFields As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        patientLabel = Me.__BuildControl__control38()
        parser.AddParsedSubObject(patientLabel)
        hiddenFields = Me.__BuildControl__control39()
        parser.AddParsedSubObject(hiddenFields)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(10.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(10.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control37), Nothing)
        field.HeaderText = "Patient ID"
        Me.__BuildControl__control40(field.HeaderStyle)
        Me.__BuildControl__control41(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <img id=""imgPatient"" class=""PLink"" style=""width: 20px; height: 20px;"" src='")
        ctrl.SetStaticString(1, "'" & vbCrLf & "                                            data-ptno='")
        ctrl.SetStaticString(2, "' data-docode='")
        ctrl.SetStaticString(3, "' alt="""" />" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control44
        Return ctrl
    End Function

    Public Sub __DataBind__control44(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(IIf(IsDBNull(Me.Eval("PATIENTPHOTO")), "../img/nophoto.png", _FtpPath & Me.Eval("PATIENTPHOTO")), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(Me.Eval("DO_CODE"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblPatientName"
        ctrl.CssClass = "spnPatientName"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control45
        Return ctrl
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("HOC_PTNAME"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As Control)
        Dim photo As DataBoundLiteralControl = Me.__BuildControl__control44()
        Dim nameLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(photo)
        nameLabel = Me.__BuildControl__control45()
        parser.AddParsedSubObject(nameLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control46(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
        __ctrl.CssClass = "PatientName"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control47(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
        __ctrl.CssClass = "PInfoTd PatientName"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control43), Nothing)
        field.HeaderText = "Patient Name"
        Me.__BuildControl__control46(field.HeaderStyle)
        Me.__BuildControl__control47(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control50
        Return ctrl
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("BMC_IPOP"), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(Me.Eval("BMC_IPOP"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control49(ByVal __ctrl As Control)
        Dim ipOpLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        ipOpLabel = Me.__BuildControl__control50()
        parser.AddParsedSubObject(ipOpLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(4.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(4.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control49), Nothing)
        field.HeaderText = "IP/OP"
        Me.__BuildControl__control51(field.HeaderStyle)
        Me.__BuildControl__control52(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control55
        Return ctrl
    End Function

    Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(FormatNumber(Convert.ToDecimal(Me.Eval("BMN_NETAMT")) + Convert.ToDecimal(Me.Eval("BMN_CESSCH")) + Convert.ToDecimal(Me.Eval("BMN_SALETAXCH")) + Convert.ToDecimal(Me.Eval("BMN_CESSCR")) + Convert.ToDecimal(Me.Eval("BMN_SALETAXCR")), Convert.ToInt32(decimalCount)), CultureInfo.CurrentCulture)
        target.ToolTip = Convert.ToString(FormatNumber(Convert.ToDecimal(Me.Eval("BMN_NETAMT")) + Convert.ToDecimal(Me.Eval("BMN_CESSCH")) + Convert.ToDecimal(Me.Eval("BMN_SALETAXCH")) + Convert.ToDecimal(Me.Eval("BMN_CESSCR")) + Convert.ToDecimal(Me.Eval("BMN_SALETAXCR")), Convert.ToInt32(decimalCount)), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control54(ByVal __ctrl As Control)
        Dim amountLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        amountLabel = Me.__BuildControl__control55()
        parser.AddParsedSubObject(amountLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(6.0R, UnitType.Percentage)
        __ctrl.CssClass = "tdPaddingRight"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(6.0R, UnitType.Percentage)
        __ctrl.CssClass = "tdPaddingRight"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control54), Nothing)
        field.HeaderText = "Net Amount"
        Me.__BuildControl__control56(field.HeaderStyle)
        Me.__BuildControl__control57(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "spnPatientName "
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control60
        Return ctrl
    End Function

    Public Sub __DataBinding__control60(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("DOC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <input id=""refundamt"" type=""hidden"" data-refundamt='")
        ctrl.SetStaticString(1, "' class=""noclass"">" & vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control61
        Return ctrl
    End Function

    Public Sub __DataBind__control61(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("RefundAmt"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control59(ByVal __ctrl As Control)
        Dim doctorLabel As Label
        Dim refundField As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        doctorLabel = Me.__BuildControl__control60()
        parser.AddParsedSubObject(doctorLabel)
        refundField = Me.__BuildControl__control61()
        parser.AddParsedSubObject(refundField)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control62(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control63(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control59), Nothing)
        field.HeaderText = "Doctor"
        Me.__BuildControl__control62(field.HeaderStyle)
        Me.__BuildControl__control63(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control66() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control66
        Return ctrl
    End Function

    Public Sub __DataBind__control66(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(IIf(Me.Eval("BMC_CANCEL") = "Cancelled", "<div align='center' class='Cancelled RowLegend'>Cancelled</div>", IIf(Me.Eval("BMC_CANCEL") = "Bill Not Settled", "<div align='center' class='Cancelled RowLegend'>Not Settled</div>", "<div  align='center' class='Consulted RowLegend'>Billed</div>")), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control65(ByVal __ctrl As Control)
        Dim status As DataBoundLiteralControl = Me.__BuildControl__control66()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(status)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control67(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
        __ctrl.CssClass = "MaxWidthIconstd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
        __ctrl.CssClass = "MaxWidthIconstd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control65), Nothing)
        field.HeaderText = "Info"
        Me.__BuildControl__control67(field.HeaderStyle)
        Me.__BuildControl__control68(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control71(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.CssClass = "btnclass"
        __ctrl.Width = New Unit(0.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control72(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(0.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control70), Nothing)
        Me.__BuildControl__control71(field.ItemStyle)
        Me.__BuildControl__control72(field.HeaderStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control74(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control75(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.CssClass = "btnclass Deletetd"
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control76(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Center
        __ctrl.Width = New Unit(5.0R, UnitType.Percentage)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control73() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control74), Nothing)
        field.HeaderText = "Delete"
        Me.__BuildControl__control75(field.ItemStyle)
        Me.__BuildControl__control76(field.HeaderStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblUser"
        ctrl.CssClass = "spnPatientName"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control79
        Return ctrl
    End Function

    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        Container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(Me.Eval("UserName"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control78(ByVal __ctrl As Control)
        Dim userLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        userLabel = Me.__BuildControl__control79()
        parser.AddParsedSubObject(userLabel)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control80(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15.0R, UnitType.Percentage)
        Dim fontNames(0) As String
        fontNames(0) = "Arial"
        __ctrl.Font.Names = fontNames
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control81(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        Dim fontNames(0) As String
        fontNames(0) = "Arial"
        __ctrl.Font.Names = fontNames
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control78), Nothing)
        field.HeaderText = "User"
        Me.__BuildControl__control80(field.HeaderStyle)
        Me.__BuildControl__control81(field.ItemStyle)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As DataControlFieldCollection)
        Dim serialField As TemplateField = Me.__BuildControl__control14()
        __ctrl.Add(serialField)
        Dim billDateField As TemplateField = Me.__BuildControl__control19()
        __ctrl.Add(billDateField)
        Dim billNoField As TemplateField = Me.__BuildControl__control25()
        __ctrl.Add(billNoField)
        Dim billTypeField As TemplateField = Me.__BuildControl__control31()
        __ctrl.Add(billTypeField)
        Dim patientIdField As TemplateField = Me.__BuildControl__control36()
        __ctrl.Add(patientIdField)
        Dim patientNameField As TemplateField = Me.__BuildControl__control42()
        __ctrl.Add(patientNameField)
        Dim ipOpField As TemplateField = Me.__BuildControl__control48()
        __ctrl.Add(ipOpField)
        Dim netAmountField As TemplateField = Me.__BuildControl__control53()
        __ctrl.Add(netAmountField)
        Dim doctorField As TemplateField = Me.__BuildControl__control58()
        __ctrl.Add(doctorField)
        Dim infoField As TemplateField = Me.__BuildControl__control64()
        __ctrl.Add(infoField)
        Dim buttonField As TemplateField = Me.__BuildControl__control69()
        __ctrl.Add(buttonField)
        Dim deleteField As TemplateField = Me.__BuildControl__control73()
        __ctrl.Add(deleteField)
        Dim userField As TemplateField = Me.__BuildControl__control77()
        __ctrl.Add(userField)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control82(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(36, 97, 191)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control83(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(80, 124, 209)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.White
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control84(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(80, 124, 209)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.White
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control85(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(36, 97, 191)
        __ctrl.ForeColor = System.Drawing.Color.White
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control86(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(209, 221, 241)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(51, 51, 51)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control87(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(245, 247, 251)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control88(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(109, 149, 225)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control89(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(233, 235, 239)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control90(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(72, 112, 190)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlgrdpharmacy() As GridView
        Dim ctrl As New GridView()
        Me.grdpharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "grdpharmacy"
        ctrl.CssClass = "CommonTable"
        ctrl.AllowPaging = True
        ctrl.AllowSorting = True
        ctrl.CellPadding = 4
        ctrl.AutoGenerateColumns = False
        ctrl.ForeColor = System.Drawing.Color.FromArgb(51, 51, 51)
        ctrl.GridLines = GridLines.None
        ctrl.ShowHeaderWhenEmpty = True
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__BuildControl__control11(ctrl.PagerStyle)
        Me.__BuildControl__control85(ctrl.PagerStyle)
        Me.__BuildControl__control12(ctrl.PagerSettings)
        Me.__BuildControl__control13(ctrl.Columns)
        Me.__BuildControl__control82(ctrl.EditRowStyle)
        Me.__BuildControl__control83(ctrl.FooterStyle)
        Me.__BuildControl__control84(ctrl.HeaderStyle)
        Me.__BuildControl__control86(ctrl.SelectedRowStyle)
        Me.__BuildControl__control87(ctrl.SortedAscendingCellStyle)
        Me.__BuildControl__control88(ctrl.SortedAscendingHeaderStyle)
        Me.__BuildControl__control89(ctrl.SortedDescendingCellStyle)
        Me.__BuildControl__control90(ctrl.SortedDescendingHeaderStyle)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDivRightSummary() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivRightSummary = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivRightSummary"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlname() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.name = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppStatus")
        ctrl.ID = "name"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbillno() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.billno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billno"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlptno() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.ptno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "ptno"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbilldate() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.billdate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billdate"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbilltype() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.billtype = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billtype"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlnet() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        Me.net = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "net"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCancelRemarks() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        Me.txtCancelRemarks = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtCancelRemarks"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "")
        ctrl.Rows = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 285px; resize: none; margin-bottom: 1px;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdbillno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdbillno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hdbillno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidAmount() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidAmount = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidHeight() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidHeight = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidHeight"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidViewRight() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidViewRight = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidViewRight"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidDelRight() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidDelRight = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidDelRight"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnClearData() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnClearData = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnClearData"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.__BuildControlhideditrights())
        parser.AddParsedSubObject(Me.__BuildControlHidden1())
        parser.AddParsedSubObject(Me.__BuildControlhidDecimal())
        parser.AddParsedSubObject(Me.__BuildControlHidden2())
        parser.AddParsedSubObject(Me.__BuildControlSpan1())
        parser.AddParsedSubObject(Me.__BuildControltxtFDate())
        parser.AddParsedSubObject(Me.__BuildControlSpan2())
        parser.AddParsedSubObject(Me.__BuildControltxtTDate())
        parser.AddParsedSubObject(Me.__BuildControlSpan3())
        parser.AddParsedSubObject(Me.__BuildControltxtBillno())
        parser.AddParsedSubObject(Me.__BuildControlSpan5())
        parser.AddParsedSubObject(Me.__BuildControltxtPatientNo())
        parser.AddParsedSubObject(Me.__BuildControlSpan4())
        parser.AddParsedSubObject(Me.__BuildControltxtPatientName())
        parser.AddParsedSubObject(Me.__BuildControlSpan6())
        parser.AddParsedSubObject(Me.__BuildControlddlBill())
        parser.AddParsedSubObject(Me.__BuildControlSpan8())
        parser.AddParsedSubObject(Me.__BuildControltxtItem())
        parser.AddParsedSubObject(Me.__BuildControlSpan9())
        parser.AddParsedSubObject(Me.__BuildControltxtDoctor())
        parser.AddParsedSubObject(Me.__BuildControlhiddocode())
        parser.AddParsedSubObject(Me.__BuildControlHidItemCode())
        parser.AddParsedSubObject(Me.__BuildControlSpan7())
        parser.AddParsedSubObject(Me.__BuildControltxtPhNo())
        parser.AddParsedSubObject(Me.__BuildControlSpan10())
        parser.AddParsedSubObject(Me.__BuildControltxtUser())
        parser.AddParsedSubObject(Me.__BuildControlhidUserCode())
        parser.AddParsedSubObject(Me.__BuildControlbtnShowData())
        parser.AddParsedSubObject(Me.__BuildControlgrdpharmacy())
        parser.AddParsedSubObject(Me.__BuildControlDivRightSummary())
        parser.AddParsedSubObject(Me.__BuildControlname())
        parser.AddParsedSubObject(Me.__BuildControlbillno())
        parser.AddParsedSubObject(Me.__BuildControlptno())
        parser.AddParsedSubObject(Me.__BuildControlbilldate())
        parser.AddParsedSubObject(Me.__BuildControlbilltype())
        parser.AddParsedSubObject(Me.__BuildControlnet())
        parser.AddParsedSubObject(Me.__BuildControltxtCancelRemarks())
        parser.AddParsedSubObject(Me.__BuildControlhdbillno())
        parser.AddParsedSubObject(Me.__BuildControlhidAmount())
        parser.AddParsedSubObject(Me.__BuildControlhidHeight())
        parser.AddParsedSubObject(Me.__BuildControlhidViewRight())
        parser.AddParsedSubObject(Me.__BuildControlhidDelRight())
        parser.AddParsedSubObject(Me.__BuildControlbtnClearData())
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control3))
    End Sub

    Private Sub __Render__control3(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 48767, 906, True)
        __w.Write(DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture))
        __w.Write("' />" & vbCrLf & "                <input type=""hidden"" id=""txtDocScreen"" />" & vbCrLf & "                <input type=""hidden"" id=""hdnClose"" />" & vbCrLf & "                <input type=""hidden"" id=""hdnPfbSlNo"" />" & vbCrLf & "                <input type=""hidden"" id=""hdnScreen"" />" & vbCrLf & "                ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "                ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "                ")
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(vbCrLf & "                ")
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 49673, 662, True)
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 12.5%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(5).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 6%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 12.5%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 6%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 12.5%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(9).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 6%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(10).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 12.5%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(11).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 6%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(12).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 12.5%;"">" & vbCrLf & "                                        ")
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(14).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(15).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(16).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(17).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    " & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(18).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(19).RenderControl(__w)
        __w.Write(vbCrLf & "                                        ")
        parameterContainer.Controls(20).RenderControl(__w)
        __w.Write(vbCrLf & "                                        ")
        parameterContainer.Controls(21).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(22).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(23).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & vbCrLf & "                                    <!-- user  -->" & vbCrLf & "                                     <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(24).RenderControl(__w)
        __w.Write(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
        parameterContainer.Controls(25).RenderControl(__w)
        __w.Write(vbCrLf & "                                        ")
        parameterContainer.Controls(26).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 50335, 271, True)
        parameterContainer.Controls(27).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 50606, 477, True)
        parameterContainer.Controls(28).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 51083, 284, True)
        parameterContainer.Controls(29).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 51367, 683, True)
        parameterContainer.Controls(30).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Bill#</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(31).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Patient ID</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(32).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Bill Date</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(33).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Bill Type</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(34).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Net Amount</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(35).RenderControl(__w)
        __w.Write(vbCrLf & "                    <h1 nowrap class=""Label"">Reason of Cancellation</h1>" & vbCrLf & "                    ")
        parameterContainer.Controls(36).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(37).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(38).RenderControl(__w)
        __w.Write(vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "            ")
        parameterContainer.Controls(39).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(40).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(41).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(42).RenderControl(__w)
        __w.Write(vbCrLf & vbCrLf & "            <div style=""display: none;"">" & vbCrLf & "                <div id=""divconfirmation"" style=""text-align: center;"">" & vbCrLf & "                    Are you sure to cancel this bill ?" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        ")
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.UpdatePanel1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        ctrl.ID = "UpdatePanel1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlContent2(ByVal __ctrl As Control)
        Dim loadMessage As UpdateProgress
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        loadMessage = Me.__BuildControldivLoadMessage()
        parser.AddParsedSubObject(loadMessage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        panel = Me.__BuildControlUpdatePanel1()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacy_search_aspx)
        __ctrl.Title = ""
        __ctrl.MasterPageFile = "~/Pharmacy/PharmacyHome.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("MasterHead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
        Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 874019065
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
