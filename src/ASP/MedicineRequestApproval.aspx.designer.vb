Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class pharmacystore_medicinerequestapproval_aspx
    Inherits Global.PharmacyStore_MedicineRequestApproval

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/PharmacyStore/MedicineRequestApproval.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/PharmacyStore/MedicineRequestApproval.aspx"
            dependencies(1) = "~/PharmacyStore/MedicineRequestApproval.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Medicine Request Approval"))
        Return title
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/EMRStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/EMRPatientRecord.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery-DT-pagination.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim head As New HtmlHead("head")
        Head1 = head
        head.ID = "Head1"
        Dim title As HtmlTitle = __BuildControl__control2()
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        parser.AddParsedSubObject(__BuildControl__control3())
        parser.AddParsedSubObject(__BuildControl__control4())
        parser.AddParsedSubObject(__BuildControl__control5())
        parser.AddParsedSubObject(__BuildControl__control6())
        head.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
        Return head
    End Function

    Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 349, 283, True)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 632, 17560, True)
        __w.Write(Session("MarginBased"))
        __w.Write("' + ""&Session=&Uname="" + '")
        __w.Write(Session("Username"))
        __w.Write("' + '&Us_Code=' + '")
        __w.Write(Session("UserCode"))
        __w.Write("' + '&HoCode=' + '")
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 18192, 1606, True)
        __w.Write(Button1.ClientID)
        Me.WriteUTF8ResourceString(__w, 19798, 7681, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divNormalMessage"" style=""margin-top:7%;position: absolute;width: 88.2%;margin-left: 6%;"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim progress As New UpdateProgress()
        divLoadMessage = progress
        progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control7))
        progress.ID = "divLoadMessage"
        Return progress
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControliFrameGraphPage1() As HtmlGenericControl
        Dim frame As New HtmlGenericControl("iframe")
        iFrameGraphPage1 = frame
        frame.ID = "iFrameGraphPage1"
        CType(frame, IAttributeAccessor).SetAttribute("class", "frame")
        CType(frame, IAttributeAccessor).SetAttribute("style", "display: none;" & vbCrLf & "            width: 99%; min-width: 99%; min-height: 80%;")
        Return frame
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidTotalDecimal() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidTotalDecimal = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidTotalDecimal"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnHmsPath() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnHmsPath = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnHmsPath"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27479, 3722, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                <body>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td style=""text-align:center;"">" & vbCrLf & "                                            ")
        literal.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control11
        Return literal
    End Function

    Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrnslno"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control12
        Return hidden
    End Function

    Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, "                                        " & vbCrLf & "                                        </td>" & vbCrLf & "                                       " & vbCrLf & "                                        <td>" & vbCrLf & "                                         ")
        literal.SetStaticString(1, "             " & vbCrLf & "                                           " & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control13
        Return literal
    End Function

    Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(If(Not IsDBNull(item.DataItem("NRD_DATE")), New GenFunction().GetDateString(CDate(item.DataItem("NRD_DATE")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrddatehidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control14
        Return hidden
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control15
        Return literal
    End Function

    Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("DOC_NAME"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "docnametxt"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control16
        Return textBox
    End Function

    Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("DOC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "docodehidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control17
        Return hidden
    End Function

    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DOCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control18
        Return literal
    End Function

    Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_GENERIC_DESC"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "nrcgenerictxt"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control19
        Return textBox
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_GENERIC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrccmcodehidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control20
        Return hidden
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_CMCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""text-align:left;"">" & vbCrLf & "                                               <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control21
        Return literal
    End Function

    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcdesc"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control22
        Return textBox
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hdnnrcdesc"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control23
        Return hidden
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "subbrandtext"
        CType(textBox, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("class", "supplr")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control24
        Return textBox
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("itemname"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "subbrandhidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control25
        Return hidden
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("Itemcode"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                         " & vbCrLf & "                                        </td>     " & vbCrLf & "                                        <td style=""text-align:center;"">" & vbCrLf & "                                               <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control26
        Return literal
    End Function

    Public Sub __DataBind__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_MANUFACTURER"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcmanufact"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control27
        Return textBox
    End Function

    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_MANUFACTURER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrcmfcodehidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control28
        Return hidden
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_MFCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>  " & vbCrLf & "                                        <td style=""text-align:left;"">" & vbCrLf & "                                               <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control29
        Return literal
    End Function

    Public Sub __DataBind__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcSupplier"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control30
        Return textBox
    End Function

    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrcsupplierhidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control31
        Return hidden
    End Function

    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>       " & vbCrLf & "                                        <td style=""text-align:left;"">" & vbCrLf & "                                               <label class=""LblStoreItem"" style=""white-space: pre-wrap;"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control32
        Return literal
    End Function

    Public Sub __DataBind__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_PHARMACOLOGYDETL"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcPharmacol"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control33
        Return textBox
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_PHARMACOLOGYDETL"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrcPharmacolhidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control34
        Return hidden
    End Function

    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_PHARMACOLOGYDETL"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>                   " & vbCrLf & "                                         <td style=""text-align:center;"">" & vbCrLf & "                                               <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control35
        Return literal
    End Function

    Public Sub __DataBind__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_REMARKS"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcremark"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control36
        Return textBox
    End Function

    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_REMARKS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "nrcremarkhidden"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control37
        Return hidden
    End Function

    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_REMARKS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As HtmlInputCheckBox
        Dim checkBox As New HtmlInputCheckBox()
        checkBox.TemplateControl = Me
        CType(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
        checkBox.Name = "chkAppr"
        CType(checkBox, IAttributeAccessor).SetAttribute("class", "childcheck1")
        checkBox.ID = "chkAppprove"
        Return checkBox
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As HtmlInputCheckBox
        Dim checkBox As New HtmlInputCheckBox()
        checkBox.TemplateControl = Me
        CType(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
        checkBox.Name = "chkAppr"
        CType(checkBox, IAttributeAccessor).SetAttribute("class", "childcheck2")
        checkBox.ID = "chkPending"
        Return checkBox
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As HtmlInputCheckBox
        Dim checkBox As New HtmlInputCheckBox()
        checkBox.TemplateControl = Me
        CType(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
        checkBox.Name = "chkAppr"
        CType(checkBox, IAttributeAccessor).SetAttribute("class", "childcheck3")
        checkBox.ID = "chekRejected"
        Return checkBox
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim rowNumber As DataBoundLiteralControl = __BuildControl__control11()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowNumber)
        parser.AddParsedSubObject(__BuildControl__control12())
        parser.AddParsedSubObject(__BuildControl__control13())
        parser.AddParsedSubObject(__BuildControl__control14())
        parser.AddParsedSubObject(__BuildControl__control15())
        parser.AddParsedSubObject(__BuildControl__control16())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control17())
        parser.AddParsedSubObject(__BuildControl__control18())
        parser.AddParsedSubObject(__BuildControl__control19())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control20())
        parser.AddParsedSubObject(__BuildControl__control21())
        parser.AddParsedSubObject(__BuildControl__control22())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control23())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>                                     " & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control24())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control25())
        parser.AddParsedSubObject(__BuildControl__control26())
        parser.AddParsedSubObject(__BuildControl__control27())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control28())
        parser.AddParsedSubObject(__BuildControl__control29())
        parser.AddParsedSubObject(__BuildControl__control30())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control31())
        parser.AddParsedSubObject(__BuildControl__control32())
        parser.AddParsedSubObject(__BuildControl__control33())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control34())
        parser.AddParsedSubObject(__BuildControl__control35())
        parser.AddParsedSubObject(__BuildControl__control36())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control37())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>  " & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control38())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control39())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td class=''>" & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control40())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>                                                           " & vbCrLf & "                                    </tr>" & vbCrLf & "                                </body>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptMedApprovWiseSearch() As Repeater
        Dim list As New Repeater()
        rptMedApprovWiseSearch = list
        list.TemplateControl = Me
        list.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
        list.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
        list.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control41))
        list.ID = "rptMedApprovWiseSearch"
        Return list
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31201, 1889, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                    <body>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td style=""width: 5px;"">" & vbCrLf & "                                            ")
        literal.SetStaticString(1, vbCrLf & "                                           ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control44
        Return literal
    End Function

    Public Sub __DataBind__control44(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidSlno"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control45
        Return hidden
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 12px;"">" & vbCrLf & "                                           ")
        literal.SetStaticString(1, "             " & vbCrLf & "                                           " & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control46
        Return literal
    End Function

    Public Sub __DataBind__control46(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(If(Not IsDBNull(item.DataItem("NRD_DATE")), New GenFunction().GetDateString(CDate(item.DataItem("NRD_DATE")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrddate"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control47
        Return hidden
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15px;"">" & vbCrLf & "                                             <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control48
        Return literal
    End Function

    Public Sub __DataBind__control48(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("DOC_NAME"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtdocname"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control49
        Return textBox
    End Function

    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("DOC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hiddocode"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control50
        Return hidden
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DOCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15px;"">" & vbCrLf & "                                              <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control51
        Return literal
    End Function

    Public Sub __DataBind__control51(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_GENERIC_DESC"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcgeneric"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control52
        Return textBox
    End Function

    Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_GENERIC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrccmcode"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control53
        Return hidden
    End Function

    Public Sub __DataBinding__control53(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_CMCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrcgeneric"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control54
        Return hidden
    End Function

    Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_GENERIC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15px;"">" & vbCrLf & "                                              <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control55
        Return literal
    End Function

    Public Sub __DataBind__control55(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtmeddesc"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control56
        Return textBox
    End Function

    Public Sub __DataBinding__control56(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidmeddesc"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control57
        Return hidden
    End Function

    Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15px;"">" & vbCrLf & "                                              <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control58
        Return literal
    End Function

    Public Sub __DataBind__control58(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("itemname"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtsubbrand"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control59
        Return textBox
    End Function

    Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("itemname"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidsubbrand"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control60
        Return hidden
    End Function

    Public Sub __DataBinding__control60(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("Itemcode"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10px;"">" & vbCrLf & "                                            <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control61
        Return literal
    End Function

    Public Sub __DataBind__control61(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_MANUFACTURER"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcmanufact"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control62
        Return textBox
    End Function

    Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_MANUFACTURER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrcmfcode"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control63
        Return hidden
    End Function

    Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_MFCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrcmanufact"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control64
        Return hidden
    End Function

    Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_MANUFACTURER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td  style=""width: 15px;"">" & vbCrLf & "                                            <label class=""LblStoreItem"">")
        literal.SetStaticString(1, "</label>" & vbCrLf & "                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control65
        Return literal
    End Function

    Public Sub __DataBind__control65(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control66() As HtmlInputText
        Dim textBox As New HtmlInputText()
        textBox.TemplateControl = Me
        textBox.ID = "txtnrcSupplier"
        CType(textBox, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        CType(textBox, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(textBox, IAttributeAccessor).SetAttribute("style", "display:none;")
        AddHandler textBox.DataBinding, AddressOf __DataBinding__control66
        Return textBox
    End Function

    Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control67() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrcsupplier"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control67
        Return hidden
    End Function

    Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_SUPPLIER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        hidden.ID = "hidnrcsucode"
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control68
        Return hidden
    End Function

    Public Sub __DataBinding__control68(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("NRC_SUCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As Control)
        Dim rowNumber As DataBoundLiteralControl = __BuildControl__control44()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowNumber)
        parser.AddParsedSubObject(__BuildControl__control45())
        parser.AddParsedSubObject(__BuildControl__control46())
        parser.AddParsedSubObject(__BuildControl__control47())
        parser.AddParsedSubObject(__BuildControl__control48())
        parser.AddParsedSubObject(__BuildControl__control49())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control50())
        parser.AddParsedSubObject(__BuildControl__control51())
        parser.AddParsedSubObject(__BuildControl__control52())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control53())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             "))
        parser.AddParsedSubObject(__BuildControl__control54())
        parser.AddParsedSubObject(__BuildControl__control55())
        parser.AddParsedSubObject(__BuildControl__control56())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control57())
        parser.AddParsedSubObject(__BuildControl__control58())
        parser.AddParsedSubObject(__BuildControl__control59())
        parser.AddParsedSubObject(New LiteralControl("                                          " & vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control60())
        parser.AddParsedSubObject(__BuildControl__control61())
        parser.AddParsedSubObject(__BuildControl__control62())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control63())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             "))
        parser.AddParsedSubObject(__BuildControl__control64())
        parser.AddParsedSubObject(__BuildControl__control65())
        parser.AddParsedSubObject(__BuildControl__control66())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control67())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        parser.AddParsedSubObject(__BuildControl__control68())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33090, 598, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control69(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                " & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRptrStoreApproveList() As Repeater
        Dim list As New Repeater()
        RptrStoreApproveList = list
        list.TemplateControl = Me
        list.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control42))
        list.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control43))
        list.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control69))
        list.ID = "RptrStoreApproveList"
        Return list
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSave() As HtmlInputButton
        Dim button As New HtmlInputButton()
        btnSave = button
        button.TemplateControl = Me
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.Value = "Save[Alt+S]"
        button.ID = "btnSave"
        CType(button, IAttributeAccessor).SetAttribute("style", "width: 100px; float: right;" & vbCrLf & "                                margin-right: 1%; height:30px;")
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnPrint() As HtmlInputButton
        Dim button As New HtmlInputButton()
        btnPrint = button
        button.TemplateControl = Me
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.Value = "Print[Alt+P]"
        button.ID = "btnPrint"
        CType(button, IAttributeAccessor).SetAttribute("style", "width: 100px; float: right;" & vbCrLf & "                                margin-right: 1%; height:30px;")
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnLoadAppr() As HtmlInputButton
        Dim button As New HtmlInputButton()
        btnLoadAppr = button
        button.TemplateControl = Me
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.ID = "btnLoadAppr"
        CType(button, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlButton1() As Button
        Dim button As New Button()
        Button1 = button
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "Button1"
        button.Text = ""
        button.CssClass = "hide"
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlButton2() As Button
        Dim button As New Button()
        Button2 = button
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "Button2"
        button.Text = ""
        button.CssClass = "hide"
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33688, 604, True))
        parser.AddParsedSubObject(__BuildControlhidTotalDecimal())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        parser.AddParsedSubObject(__BuildControlhdnHmsPath())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(__BuildControlrptMedApprovWiseSearch())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                </div>" & vbCrLf & "        " & vbCrLf & "               <div id=""div_ApproveListing"" style=""display: none;padding:5px;"">" & vbCrLf & "                            "))
        parser.AddParsedSubObject(__BuildControlRptrStoreApproveList())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34292, 807, True))
        parser.AddParsedSubObject(__BuildControlbtnSave())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        parser.AddParsedSubObject(__BuildControlbtnPrint())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
        parser.AddParsedSubObject(__BuildControlbtnLoadAppr())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        parser.AddParsedSubObject(__BuildControlButton1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        parser.AddParsedSubObject(__BuildControlButton2())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            " & vbCrLf & "                        </div>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel1 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
        panel.ID = "UpdatePanel1"
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "         "))
        parser.AddParsedSubObject(__BuildControlScriptManager1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControldivLoadMessage())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "         <div id=""CallingPage"" style=""display: none"">" & vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControliFrameGraphPage1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControlUpdatePanel1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_medicinerequestapproval_aspx)
        InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        parser.AddParsedSubObject(__BuildControlHead1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        parser.AddParsedSubObject(__BuildControlform1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1029286965
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
