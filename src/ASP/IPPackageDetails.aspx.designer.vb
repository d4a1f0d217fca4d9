Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ip_ippackagedetails_aspx
        Inherits Global.IP_IPPackageDetails
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/IP/IPPackageDetails.aspx"
            If Not ip_ippackagedetails_aspx.__initialized Then
                ip_ippackagedetails_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/IP/IPPackageDetails.aspx"
                dependencies(1) = "~/IP/IPPackageDetails.aspx.vb"
                ip_ippackagedetails_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ip_ippackagedetails_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            Me.updateProgress1 = __ctrl
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "updateProgress1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidbmcslno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidbmcslno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidbmcslno"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidbillno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidbillno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidbillno"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidpatid() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidpatid = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidpatid"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidpatname() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidpatname = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidpatname"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidsalutation() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidsalutation = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidsalutation"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidcheckedcount() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidcheckedcount = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidcheckedcount"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlpatidvalidate() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.patidvalidate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "patidvalidate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientID = __ctrl
            __ctrl.Name = "txtPatientID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatientID"
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTitle() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTitle = __ctrl
            __ctrl.Name = "txtTitle"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtTitle"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60px;")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Title")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientName = __ctrl
            __ctrl.Name = "txtPatientName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatientName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 66%;")
            __ctrl.MaxLength = 60
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSex() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtSex = __ctrl
            __ctrl.Name = "txtSex"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtSex"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Sex")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlButton
            Dim __ctrl As HtmlButton = New HtmlButton()
            Me.btnClear = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnClear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 28%; margin-left: 0.2%; font-size: 12px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            Clear [Alt+C]"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            __ctrl.Name = "txtDate"
            __ctrl.ID = "txtDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidden1() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.Hidden1 = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "Hidden1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtYear() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtYear = __ctrl
            __ctrl.Name = "txtYear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtYear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 40px")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Year")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMonth() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMonth = __ctrl
            __ctrl.Name = "txtMonth"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMonth"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 40px")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Month")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDays() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDays = __ctrl
            __ctrl.Name = "txtDays"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDays"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 40px")
            __ctrl.MaxLength = 50
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Days")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidFrom() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFrom = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFrom"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhfbmcslno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hfbmcslno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfbmcslno"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhfbmno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hfbmno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfbmno"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivPatSearch() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPatSearch = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divPatSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: block")
            Dim __ctrl1, __ctrl2 As HtmlInputText
            Dim __ctrl3, __ctrl4, __ctrl5 As HtmlInputHidden
            Dim __ctrl6, __ctrl7, __ctrl8 As HtmlInputText
            Dim __ctrl9 As HtmlButton
            Dim __ctrl10 As HtmlInputText
            Dim __ctrl11 As HtmlInputHidden
            Dim __ctrl12, __ctrl13 As HtmlInputText
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 897, True))
            __ctrl1 = Me.__BuildControltxtPatientID()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(897, 552, True))
            __ctrl6 = Me.__BuildControltxtTitle()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        &nbsp" & vbCrLf & "                                                    "))
            __ctrl7 = Me.__BuildControltxtPatientName()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1449, 540, True))
            __ctrl8 = Me.__BuildControltxtSex()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1989, 554, True))
            __ctrl9 = Me.__BuildControlbtnClear()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2543, 580, True))
            __ctrl10 = Me.__BuildControltxtDate()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            __ctrl11 = Me.__BuildControlHidden1()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3123, 663, True))
            __ctrl12 = Me.__BuildControltxtYear()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            Years" & vbCrLf & "                                            &nbsp;&nbsp;&nbsp;" & vbCrLf & "                                                            "))
            __ctrl13 = Me.__BuildControltxtMonth()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            Months" & vbCrLf & "                                            &nbsp;&nbsp;&nbsp;" & vbCrLf & "                                                            "))
            __ctrl2 = Me.__BuildControltxtDays()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3786, 321, True))
            __ctrl3 = Me.__BuildControlhidFrom()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            __ctrl4 = Me.__BuildControlhfbmcslno()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            __ctrl5 = Me.__BuildControlhfbmno()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4107, 256, True))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4363, 1474, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control9
            Return __ctrl
        End Function

        Public Sub __DataBind__control9(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 1%;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control9()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control11
            Return __ctrl
        End Function

        Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("bm_no"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control11()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control13
            Return __ctrl
        End Function

        Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("bmd_date"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control13()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control15
            Return __ctrl
        End Function

        Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("pkc_desc"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control15()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "bmn_netamt"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 93%; text-align: right;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return __ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(Container.DataItem("bmn_netamt"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "bmn_netamt1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 93%; text-align: right;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim __ctrl1, __ctrl2 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                            "))
            __ctrl1 = Me.__BuildControl__control17()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl2 = Me.__BuildControl__control18()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label1"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control20
            Return __ctrl
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(IIf(Container.DataItem("status") = "0", "Completed", "Pending"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("class", System.Convert.ToString(IIf(Container.DataItem("status") <> "0", "spanclass", "spanclass1"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPatientNo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return __ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPatName"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control22
            Return __ctrl
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("ptc_ptname"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnAge"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control23
            Return __ctrl
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("ptn_yearage"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnGender"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control24
            Return __ctrl
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("ptc_sex"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnbmcslno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return __ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("bmc_slno"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnbmno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control26
            Return __ctrl
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("bm_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnalias"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return __ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("sac_alias"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: left;")
            Dim __ctrl1 As Label
            Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8 As HtmlInputHidden
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl1 = Me.__BuildControl__control20()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl2 = Me.__BuildControl__control21()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl3 = Me.__BuildControl__control22()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl4 = Me.__BuildControl__control23()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl5 = Me.__BuildControl__control24()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl6 = Me.__BuildControl__control25()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl7 = Me.__BuildControl__control26()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl8 = Me.__BuildControl__control27()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control8()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control10()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableCell = Me.__BuildControl__control14()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As HtmlTableCell = Me.__BuildControl__control16()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As HtmlTableCell = Me.__BuildControl__control19()
            __ctrl.Add(__ctrl6)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableRow
            Dim __ctrl As HtmlTableRow = New HtmlTableRow()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "selectedrow"
            Me.__BuildControl__control7(__ctrl.Cells)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlTableRow
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           " & vbCrLf & "                                                    "))
            __ctrl1 = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               " & vbCrLf & "                                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 </tbody>   </table>" & vbCrLf & "                                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptProcedure() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            Me.rptProcedure = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control5))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control28))
            __ctrl.ID = "rptProcedure"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivItemSelection() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divItemSelection = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divItemSelection"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px; height: 147px; overflow: auto; width: 100%; box-sizing: border-box;padding-top: 2px;")
            Dim __ctrl1 As Repeater
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __ctrl1 = Me.__BuildControlrptProcedure()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblBillNo() As Label
            Dim __ctrl As Label = New Label()
            Me.lblBillNo = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblBillNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "line-height: 15px;")
            __ctrl.Text = "NIL"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedRoundBox")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblid() As Label
            Dim __ctrl As Label = New Label()
            Me.lblid = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblid"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "line-height: 15px;")
            __ctrl.Text = "NIL"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "BlueRoundBox")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblsalutation() As Label
            Dim __ctrl As Label = New Label()
            Me.lblsalutation = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblsalutation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "line-height: 15px; margin-right: 10px;")
            __ctrl.Text = "NIL"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedRoundBox columnStyle")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblPatient() As Label
            Dim __ctrl As Label = New Label()
            Me.lblPatient = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblPatient"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "line-height: 15px; white-space: normal; word-break:normal; word-wrap: normal")
            __ctrl.Text = "NIL"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedRoundBox columnStyle")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivPatientDet() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPatientDet = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divPatientDet"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; margin: -19px; z-index: 0; font-size: 14px; padding-left: 7%;  width: 60%;")
            Dim __ctrl1, __ctrl2, __ctrl3, __ctrl4 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5837, 509, True))
            __ctrl1 = Me.__BuildControllblBillNo()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                                            <td style=""width: 66px;"">Patient ID</td>" & vbCrLf & "                                                            <td>" & vbCrLf & "                                                                "))
            __ctrl2 = Me.__BuildControllblid()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6346, 304, True))
            __ctrl3 = Me.__BuildControllblsalutation()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            __ctrl4 = Me.__BuildControllblPatient()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                        </tr>" & vbCrLf & "                                                    </table>" & vbCrLf & "                                                "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            __ctrl.ID = "headerstatus"
            __ctrl.Width = "15%"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: left !important; font-size: 12px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    <b style=""margin-left: 6px;"">Status</b>" & vbCrLf & "                                                                "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkSelectAll"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click to select all")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "checkbox")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 6px;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlTableCell
            Dim __ctrl2 As HtmlInputCheckBox
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6650, 1912, True))
            __ctrl1 = Me.__BuildControl__control30()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                <th width=""5%"" style=""text-align: left !important; font-size: 12px;"">" & vbCrLf & "                                                                    "))
            __ctrl2 = Me.__BuildControl__control31()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8562, 342, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                    <tr>" & vbCrLf & "                                                        <td style=""width: 2%; text-align: left !important"">" & vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 20%;"" class=""container"">" & vbCrLf & "                                                            ")
            __ctrl.SetStaticString(2, vbCrLf & "                                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control33
            Return __ctrl
        End Function

        Public Sub __DataBind__control33(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Container.DataItem("PDC_DESC"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfpdncode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control34
            Return __ctrl
        End Function

        Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("PD_CODE"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-pdcode", System.Convert.ToString(Me.Eval("PD_CODE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfprocedue"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control35
            Return __ctrl
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("PDC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                        </td>" & vbCrLf & vbCrLf & "                                                        <td style=""width: 15%; text-align: left;"">" & vbCrLf & "                                                            ")
            __ctrl.SetStaticString(1, "  " & vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 15%; text-align: left;display:none;"">" & vbCrLf & "                                                            ")
            __ctrl.SetStaticString(2, "  " & vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 15%;"">" & vbCrLf & "                                                                 ")
            __ctrl.SetStaticString(3, "  " & vbCrLf & "                                                        </td>" & vbCrLf & "                                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control36
            Return __ctrl
        End Function

        Public Sub __DataBind__control36(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString("Dr ." + Container.DataItem("DOC_NAME"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Container.DataItem("PKD_SCHDATE"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(Container.DataItem("PKD_APPROVEDDT"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control38
            Return __ctrl
        End Function

        Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(IIf(Container.DataItem("PKC_STATUS") = "U", "Completed", "Pending"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("class", System.Convert.ToString(IIf(Container.DataItem("PKC_STATUS") <> "U", "spanclass", "spanclass1"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            __ctrl.TemplateControl = Me
            __ctrl.ID = "status"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: left; width: 15%;")
            Dim __ctrl1 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl1 = Me.__BuildControl__control38()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkclose"
            __ctrl.Enabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "chk chkclose")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control39
            Return __ctrl
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As CheckBox = CType(sender, CheckBox)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Checked = CBool(IIf(Container.DataItem("PKC_STATUS") = "U", "true", "false"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HiddenField
            Dim __ctrl As HiddenField = New HiddenField()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidbmccount"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control40
            Return __ctrl
        End Function

        Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("bmc_cnt"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As HiddenField
            Dim __ctrl As HiddenField = New HiddenField()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidbmcslno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control41
            Return __ctrl
        End Function

        Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("bmc_slno"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HiddenField
            Dim __ctrl As HiddenField = New HiddenField()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidpdcode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control42
            Return __ctrl
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("Pd_code"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control33()
            Dim __ctrl2, __ctrl3 As HtmlInputHidden
            Dim __ctrl4 As DataBoundLiteralControl
            Dim __ctrl5 As HtmlTableCell
            Dim __ctrl6 As CheckBox
            Dim __ctrl7, __ctrl8, __ctrl9 As HiddenField
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControl__control34()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl3 = Me.__BuildControl__control35()
            __parser.AddParsedSubObject(__ctrl3)
            __ctrl4 = Me.__BuildControl__control36()
            __parser.AddParsedSubObject(__ctrl4)
            __ctrl5 = Me.__BuildControl__control37()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <td style=""width: 5%; text-align: left;"">" & vbCrLf & "                                                            "))
            __ctrl6 = Me.__BuildControl__control39()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl7 = Me.__BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl8 = Me.__BuildControl__control41()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            __ctrl9 = Me.__BuildControl__control42()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    </tr>" & vbCrLf & vbCrLf & "                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </tbody> </table>" & vbCrLf & "                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptProcedureView() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            Me.rptProcedureView = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control29))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control32))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control43))
            __ctrl.ID = "rptProcedureView"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnDetailView() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnDetailView = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(__ctrl, IAttributeAccessor).SetAttribute("usesubmitbehavior", "false")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            __ctrl.ID = "btnDetailView"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim __ctrl As Button = New Button()
            Me.btSave = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btSave"
            __ctrl.TabIndex = CType(5, Short)
            __ctrl.AccessKey = "s"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.ToolTip = "Save  [Alt+S]"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85px; height: 30px;")
            __ctrl.Text = "Save [Alt+S]"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnadvsavv() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnadvsavv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btnadvsavv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "return btnadvsav_onclick()")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim __ctrl1, __ctrl2, __ctrl3 As HtmlGenericControl
            Dim __ctrl4 As Repeater
            Dim __ctrl5 As HtmlInputButton
            Dim __ctrl6 As Button
            Dim __ctrl7 As HtmlInputButton
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8904, 299, True))
            __ctrl1 = Me.__BuildControldivPatSearch()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9203, 257, True))
            __ctrl2 = Me.__BuildControldivItemSelection()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9460, 1109, True))
            __ctrl3 = Me.__BuildControldivPatientDet()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10569, 795, True))
            __ctrl4 = Me.__BuildControlrptProcedureView()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl("                                         " & vbCrLf & "                                        </div>" & vbCrLf & "                                             "))
            __ctrl5 = Me.__BuildControlbtnDetailView()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11364, 296, True))
            __ctrl6 = Me.__BuildControlbtSave()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                "))
            __ctrl7 = Me.__BuildControlbtnadvsavv()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11660, 634, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btSearch"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btprocSearch"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnDetailView"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btSearch"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btprocSearch"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnClear"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control45()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As AsyncPostBackTrigger = Me.__BuildControl__control46()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As AsyncPostBackTrigger = Me.__BuildControl__control47()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As AsyncPostBackTrigger = Me.__BuildControl__control48()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As AsyncPostBackTrigger = Me.__BuildControl__control49()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As AsyncPostBackTrigger = Me.__BuildControl__control50()
            __ctrl.Add(__ctrl6)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            __ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control44(__ctrl.Triggers)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnadvsav() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnadvsav = __ctrl
            __ctrl.ID = "btnadvsav"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtMessage() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btMessage = __ctrl
            __ctrl.ID = "btMessage"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSearch() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btSearch = __ctrl
            __ctrl.ID = "btSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtprocSearch() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btprocSearch = __ctrl
            __ctrl.ID = "btprocSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.form1 = __ctrl
            __ctrl.ID = "form1"
            Dim __ctrl1 As ScriptManager
            Dim __ctrl2 As UpdatePanel
            Dim __ctrl3, __ctrl4, __ctrl5, __ctrl6 As HtmlInputButton
            Dim __ctrl7 As UpdateProgress
            Dim __ctrl8, __ctrl9, __ctrl10, __ctrl11, __ctrl12, __ctrl13, __ctrl14 As HtmlInputHidden
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl1 = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12294, 341, True))
            __ctrl7 = Me.__BuildControlupdateProgress1()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""SummaryDiv"" style=""padding: 2px; height: 97%; width: 100%; margin-top: 39px; box-sizing: border-box;"">" & vbCrLf & "            <div class=""TitleDisplay"">" & vbCrLf & "                Package Verification " & vbCrLf & "            </div>" & vbCrLf & "            "))
            __ctrl8 = Me.__BuildControlhidbmcslno()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              "))
            __ctrl9 = Me.__BuildControlhidbillno()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              "))
            __ctrl10 = Me.__BuildControlhidpatid()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              "))
            __ctrl11 = Me.__BuildControlhidpatname()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             "))
            __ctrl12 = Me.__BuildControlhidsalutation()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            __ctrl13 = Me.__BuildControlhidcheckedcount()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            __ctrl14 = Me.__BuildControlpatidvalidate()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "            <div id=""MedTable"" style=""width: 100%; height: 100%; box-sizing: border-box;"" class=""InnTable"" >" & vbCrLf & "                 "))
            __ctrl2 = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl("   " & vbCrLf & "                "))
            __ctrl3 = Me.__BuildControlbtnadvsav()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl4 = Me.__BuildControlbtMessage()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl5 = Me.__BuildControlbtSearch()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl6 = Me.__BuildControlbtprocSearch()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & vbCrLf & "        </div>" & vbCrLf & "    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As ip_ippackagedetails_aspx)
            Me.InitializeCulture()
            Dim __ctrl1 As HtmlForm
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12635, 22568, True))
            __ctrl1 = Me.__BuildControlform1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(ip_ippackagedetails_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(ip_ippackagedetails_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1705720724
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
