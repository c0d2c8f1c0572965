' Builds and renders a page that shows one issue record in read-only header fields and lists its
' item lines in a repeater, with per-row checkboxes and hidden keys, inside a partial-postback
' panel. On each request FrameworkInitialize points the page at a shared string resource, then
' __BuildControlTree assembles the head and the form from many small builder methods, each
' returning one control that its parent adds in document order. Repeater rows are built from the
' item template each time the repeater is bound, and DataBinding handlers copy named columns of
' the row's data item into literals, labels and hidden inputs. The head is rendered by a delegate
' that writes its six children by position and then places the request's Module value between two
' slices of resource text. The only state kept across instances is three shared fields, filled
' once by the first constructor.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

    ''' <summary>
    ''' Page class for the Indent DeptIssueMarkingDetails path. It inherits the code-behind type, so
    ''' the control fields that the builder methods assign, such as Head1, txtIssueno and
    ''' RptChildItemDetails, belong to that base type and hold this request's controls.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class indent_deptissuemarkingdetails_aspx
        Inherits Global.Indent_DeptIssueMarkingDetails

        ''' <summary>
        ''' Guards the one-time setup in the constructor. It is Shared, as are __stringResource and
        ''' __fileDependencies, so the first instance constructed fills all three and every later
        ''' request in the application domain reuses them.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Handle to the page's string resource. FrameworkInitialize passes it to
        ''' SetStringResourcePointer before any builder or render method reads a slice from it.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped list of the markup and code files. FrameworkInitialize adds it to each
        ''' instance's dependencies so the framework notices a change to either file.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Every instance sets its app-relative path and script timeout. Only the first instance
        ''' also loads the string resource and the dependency list into the shared fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Indent/DeptIssueMarkingDetails.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' An upper bound of 1 gives two slots, one for the markup file and one for its
                ' code file.
                Dim dependencies(1) As String
                dependencies(0) = "~/Indent/DeptIssueMarkingDetails.aspx"
                dependencies(1) = "~/Indent/DeptIssueMarkingDetails.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30000000 allows a request to run for about
            ' 347 days. It is reassigned on every construction, and ASP.NET applies it only when
            ' debug compilation is off.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off wiring of Page_Load-style handlers by name, so page events
        ''' reach only handlers that are attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Creates a title element with no text. It becomes the head's first child, which
        ''' __RenderHead1 writes as Controls(0).
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Return ctrl
        End Function

        ''' <summary>
        ''' First stylesheet link, child index 1 of the head. The rel and type attributes go through
        ''' IAttributeAccessor because HtmlLink has a typed property only for Href. Sheets render in
        ''' child order, so on equal selectors a later sheet overrides this one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' Second stylesheet, child index 2 of the head, rendered after EMRStyle.css.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' Third stylesheet, child index 3 of the head.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' Theme stylesheet at child index 4. Unlike the other links, it is given no type
        ''' attribute.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        ''' <summary>
        ''' Last stylesheet at child index 5, so its rules win ties against all earlier sheets.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the head, stores it in Head1, and adds the title and five links in a fixed
        ''' order. __RenderHead1 reads children 0 to 5 by index, so adding, removing or reordering a
        ''' child here must be matched there, or the wrong control is written or the index runs past
        ''' the end.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Me.Head1 = ctrl
            ctrl.ID = "Head1"
            Dim title As HtmlTitle = Me.__BuildControl__control2()
            Dim link1, link2, link3, link4, link5 As HtmlLink
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(title)
            link1 = Me.__BuildControl__control3()
            parser.AddParsedSubObject(link1)
            link2 = Me.__BuildControl__control4()
            parser.AddParsedSubObject(link2)
            link3 = Me.__BuildControl__control5()
            parser.AddParsedSubObject(link3)
            link4 = Me.__BuildControl__control6()
            parser.AddParsedSubObject(link4)
            link5 = Me.__BuildControl__control7()
            parser.AddParsedSubObject(link5)
            ' The delegate replaces the head's normal child rendering, so only what __RenderHead1
            ' writes appears inside the head element.
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return ctrl
        End Function

        ''' <summary>
        ''' Writes the six head children, then text from the string resource in two slices with the
        ''' Module value between them. The first slice starts at position 0 with length 847, and the
        ''' second starts at 847 with length 4806, so the slices are contiguous and the value is
        ''' spliced in at position 847.
        ''' </summary>
        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 847, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("Module")))
            Me.WriteUTF8ResourceString(__w, 847, 4806, True)
        End Sub

        ''' <summary>
        ''' The UpdatePanel and UpdateProgress on this page need a ScriptManager, and the form adds
        ''' this one ahead of both.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Progress template body: a fixed message block that is instantiated into the
        ''' UpdateProgress container when it is shown.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        ''' <summary>
        ''' No AssociatedUpdatePanelID is set, so this UpdateProgress shows its template during any
        ''' asynchronous postback on the page, including postbacks from UpdatePanel1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivNormalMessage() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            Me.divNormalMessage = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            ctrl.ID = "divNormalMessage"
            Return ctrl
        End Function

        ''' <summary>
        ''' A Label that receives a parsed literal takes the literal's text as its Text, so this
        ''' label reads "Issue# ". ApplyStyleSheetSkin applies any theme skin before the ID is set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As Label = New Label()
            Me.Label1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Issue# "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only issue number box. A ReadOnly TextBox renders the readonly attribute and
        ''' ignores posted values, so its text comes only from server code or view state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtIssueno() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtIssueno = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtIssueno"
            ctrl.ReadOnly = True
            ctrl.CssClass = ""
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption label with no ID, so no field refers to it and it can't be found by ID. Only its
        ''' text, Issued Date, is set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Issued Date "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only issue date box, stored in txtIssuedate. Like txtIssueno, it takes no posted
        ''' value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtIssuedate() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtIssuedate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtIssuedate"
            ctrl.ReadOnly = True
            ctrl.CssClass = "<%--DisblnTxtBx--%>"
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption label for the outlet box. It has no ID, so its text can only be changed here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Outlet "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only outlet box. Its width renders as 90 percent of the containing cell, so the
        ''' cell's width sets how wide it appears.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtOutlet() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtOutlet = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtOutlet"
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(90.0R, UnitType.Percentage)
            ctrl.CssClass = "<%--DisblnTxtBx2--%>"
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption label for the receiver box, with no ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Received By"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only receiver box, stored in txtRec.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRec() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtRec = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtRec"
            ctrl.ReadOnly = True
            ctrl.CssClass = "<%--DisblnTxtBx2--%>"
            Return ctrl
        End Function

        ''' <summary>
        ''' Header template: one literal taken from the string resource at position 5653 with length
        ''' 2688. Item rows emit tr elements and the footer closes a table, so this text must open
        ''' the table. Its columns must line up with the twelve cells each item emits.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5653, 2688, True))
        End Sub

        ''' <summary>
        ''' Row start with three static strings and two bound slots, rendered as static 0, bound 0,
        ''' static 1, bound 1, static 2. For example, Slno 3 and ITC_ALIAS A12 give a new tr, a td
        ''' holding 3, then a td holding A12 that is closed by the last static string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                    </td>" & vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control15
            Return ctrl
        End Function

        ''' <summary>
        ''' Runs when the repeater binds an item. A control in the item template has its
        ''' RepeaterItem as binding container, and that item's DataItem is the current row, which
        ''' must be indexable by these column names. Convert.ToString turns DBNull or Nothing into
        ''' an empty string, so a missing value leaves an empty cell.
        ''' </summary>
        Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' CurrentCulture controls how numbers and dates become text. For example, 1234.5
            ' renders as 1234.5 under en-US and as 1234,5 under de-DE.
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Container.DataItem("ITC_ALIAS"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Two static strings around one bound slot. The item description opens cell Td1, ahead of
        ''' its two hidden inputs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control17
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the description slot from ITC_DESC. The cast of BindingContainer to RepeaterItem
        ''' throws if this control is ever placed outside a repeater item.
        ''' </summary>
        Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ITC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Hidden input for the row's it_code. The RepeaterItem is its naming container, so each
        ''' copy gets its own client ID and name, and a postback can read the value row by row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies it_code into the hidden value. After postback, the value comes back through the
        ''' posted form for the same row.
        ''' </summary>
        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("it_code"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for the row's imc_slno. It sits in Td1 next to hidItCode.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSicSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies imc_slno into the hidden value. A null column gives an empty value.
        ''' </summary>
        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("imc_slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Server-side cell holding the description literal and the two hidden keys. It has an ID,
        ''' so FindControl on each RepeaterItem can reach it as Td1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td1"
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control17()
            Dim hidItCode, hidSicSlno As HtmlInputHidden
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            hidItCode = Me.__BuildControl__control18()
            parser.AddParsedSubObject(hidItCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            hidSicSlno = Me.__BuildControl__control19()
            parser.AddParsedSubObject(hidSicSlno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' One bound slot between whitespace strings; it holds the MCC_DESC text of cell Td2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control21
            Return ctrl
        End Function

        Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("MCC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Second server cell, Td2, holding only the MCC_DESC literal.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td2"
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control21()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control23
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the batch number slot of Td3 from ITC_BATCHNO.
        ''' </summary>
        Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ITC_BATCHNO"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td3"
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control23()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control25
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills Td4 from ITD_EXPDATE. If the column holds a DateTime, Convert.ToString writes the
        ''' current culture's general date and time pattern, including the time part.
        ''' </summary>
        Public Sub __DataBind__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ITD_EXPDATE"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td4"
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control25()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control27
            Return ctrl
        End Function

        Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' SIN_QTY goes into Td5, which centers its text.
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("SIN_QTY"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td5"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center")
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control27()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control29
            Return ctrl
        End Function

        Public Sub __DataBind__control29(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("loose_qty"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Cell Td7 holds loose_qty and is centered. The item template adds it before Td6, so it
        ''' renders as the earlier of the two columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td7"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center")
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control29()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Return ctrl
        End Function

        ''' <summary>
        ''' Label with ID ITN_MRP whose Text comes from the column of the same name. Its Style
        ''' attribute is passed through as written. Unlike the literal cells, it is a control whose
        ''' Text can be read or changed per item after binding.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As Label
            Dim ctrl As Label = New Label()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ITN_MRP"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 93%; text-align: right;")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control31
            Return ctrl
        End Function

        Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Text = System.Convert.ToString(Container.DataItem("ITN_MRP"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Right-aligned cell for the MRP label. It is the last of the seven server cells in each
        ''' row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            ctrl.ID = "Td6"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " text-align: right;")
            Dim mrpLabel As Label
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        "))
            mrpLabel = Me.__BuildControl__control31()
            parser.AddParsedSubObject(mrpLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Damage checkbox. Its cell is emitted with display:none and class clsDamage, so it stays
        ''' hidden until that style changes on the client. No data is bound to it, so it is
        ''' unchecked when first created and afterwards reflects only posted state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkDamage"
            Return ctrl
        End Function

        ''' <summary>
        ''' Mark checkbox for each row. The childcheck class gives client script and CSS a common
        ''' selector for every row's checkbox. Like chkDamage, it holds no bound data.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "childcheck")
            ctrl.ID = "chkmarkchild"
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden input for the row's itc_doctype. It sits in the same cell and RepeaterItem as
        ''' chkmarkchild, so FindControl on one item returns the checkbox and these three keys for
        ''' the same row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDocType"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control34
            Return ctrl
        End Function

        Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("itc_doctype"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for itc_docno, the second of the three keys kept beside the mark checkbox.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDocNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control35
            Return ctrl
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("itc_docno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input for itc_slno, the third key in that cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItcSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control36
            Return ctrl
        End Function

        Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("itc_slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds one item: the row-start literal, seven server cells in the order Td1, Td2, Td3,
        ''' Td4, Td5, Td7, Td6, then literal markup for an empty cell, the hidden damage cell, and a
        ''' last cell with the mark checkbox and three hidden keys, closed by tr. The template runs
        ''' once per data item, so each item gets fresh controls with the same IDs, kept apart by
        ''' the RepeaterItem naming container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            Dim rowStart As DataBoundLiteralControl = Me.__BuildControl__control15()
            Dim chkMarkChild As HtmlInputCheckBox
            Dim hidDocType, hidDocNo, hidItcSlno As HtmlInputHidden
            Dim td1, td2, td3, td4, td5, td7, td6 As HtmlTableCell
            Dim chkDamage As HtmlInputCheckBox
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(rowStart)
            td1 = Me.__BuildControl__control16()
            parser.AddParsedSubObject(td1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            td2 = Me.__BuildControl__control20()
            parser.AddParsedSubObject(td2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            td3 = Me.__BuildControl__control22()
            parser.AddParsedSubObject(td3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            td4 = Me.__BuildControl__control24()
            parser.AddParsedSubObject(td4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            td5 = Me.__BuildControl__control26()
            parser.AddParsedSubObject(td5)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
            td7 = Me.__BuildControl__control28()
            parser.AddParsedSubObject(td7)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            td6 = Me.__BuildControl__control30()
            parser.AddParsedSubObject(td6)
            ' An empty cell, then the damage cell. Its display:none style is fixed text, so
            ' showing the column means changing the style on the client for each row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <td></td>" & vbCrLf & "                                    <td class=""clsDamage"" style=""display:none;text-align:center;"">" & vbCrLf & "                                        "))
            chkDamage = Me.__BuildControl__control32()
            parser.AddParsedSubObject(chkDamage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            chkMarkChild = Me.__BuildControl__control33()
            parser.AddParsedSubObject(chkMarkChild)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            hidDocType = Me.__BuildControl__control34()
            parser.AddParsedSubObject(hidDocType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            hidDocNo = Me.__BuildControl__control35()
            parser.AddParsedSubObject(hidDocNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            hidItcSlno = Me.__BuildControl__control36()
            parser.AddParsedSubObject(hidItcSlno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                  " & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Footer template that only closes the table the header opened.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Repeater with header, item and footer templates and no separator or alternating
        ''' template, so every row uses one layout. Templates are instantiated only when the
        ''' repeater is bound or rebuilt from view state. With zero data items, the header and
        ''' footer still render, giving a table with no body rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptChildItemDetails() As Repeater
            Dim ctrl As Repeater = New Repeater()
            Me.RptChildItemDetails = ctrl
            ctrl.TemplateControl = Me
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control13))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control37))
            ctrl.ID = "RptChildItemDetails"
            Return ctrl
        End Function

        ''' <summary>
        ''' TabIndex 4 is the only tab index set on this page, so in keyboard order the button comes
        ''' ahead of elements with no tabindex. It sits inside UpdatePanel1, so its click posts back
        ''' asynchronously by default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBtnSave() As Button
            Dim ctrl As Button = New Button()
            Me.BtnSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BtnSave"
            ctrl.Text = " Save "
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 37px; width: 100px;")
            ctrl.TabIndex = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Content template of UpdatePanel1: resource text opens the header block, then label and
        ''' box pairs for issue number, issue date, outlet and receiver, each in its own cell, then
        ''' the item repeater, more resource text and the Save button. All of it is re-rendered
        ''' together when the panel updates.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim issueLabel As Label
            Dim saveButton As Button
            Dim issueNoBox As TextBox
            Dim issueDateLabel As Label
            Dim issueDateBox As TextBox
            Dim outletLabel As Label
            Dim outletBox As TextBox
            Dim receivedLabel As Label
            Dim receivedBox As TextBox
            Dim itemRepeater As Repeater
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' Opening markup from the string resource at position 8341 with length 350. The
            ' literal after the Issue# label closes a td, so this text must leave a cell open for
            ' that label.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8341, 350, True))
            issueLabel = Me.__BuildControlLabel1()
            parser.AddParsedSubObject(issueLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    " & vbCrLf & "                                    "))
            issueNoBox = Me.__BuildControltxtIssueno()
            parser.AddParsedSubObject(issueNoBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            issueDateLabel = Me.__BuildControl__control10()
            parser.AddParsedSubObject(issueDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   " & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                 "))
            issueDateBox = Me.__BuildControltxtIssuedate()
            parser.AddParsedSubObject(issueDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            outletLabel = Me.__BuildControl__control11()
            parser.AddParsedSubObject(outletLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   " & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                 "))
            outletBox = Me.__BuildControltxtOutlet()
            parser.AddParsedSubObject(outletBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            receivedLabel = Me.__BuildControl__control12()
            parser.AddParsedSubObject(receivedLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                  " & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                  "))
            receivedBox = Me.__BuildControltxtRec()
            parser.AddParsedSubObject(receivedBox)
            ' Closes the header table and opens a div for the repeater. overflow:auto lets a wide
            ' item table scroll instead of stretching the page.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                  </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & "                    <div style=""width:100%;box-sizing:border-box;overflow:auto"">" & vbCrLf & "                        "))
            itemRepeater = Me.__BuildControlRptChildItemDetails()
            parser.AddParsedSubObject(itemRepeater)
            ' Resource text at position 8691 with length 383 sits between the repeater output and
            ' the Save button.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8691, 383, True))
            saveButton = Me.__BuildControlBtnSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        ''' <summary>
        ''' Partial-rendering region. An asynchronous postback re-renders only this panel's content,
        ''' so markup outside it, such as divMessage and divErrorMessage, keeps whatever state
        ''' client script gave it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.ID = "UpdatePanel1"
            ' The inline style makes the panel fill its container with no padding. The cast is
            ' tested first, since an UpdatePanel that is no IAttributeAccessor cannot take it.
            If TypeOf ctrl Is IAttributeAccessor Then CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; box-sizing: border-box; padding: 0px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' Server form holding the ScriptManager, the progress message, two message divs and the
        ''' update panel, all inside SummaryDiv. The ScriptManager is added first, so it is in place
        ''' before the panel and progress controls need it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; box-sizing: border-box;")
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%;  box-sizing: border-box; padding: 4px; margin-top: 0px; "">" & vbCrLf & vbCrLf & "            "))
            progress = Me.__BuildControldivNormalMessage()
            parser.AddParsedSubObject(progress)
            ' divMessage and divErrorMessage are plain markup with no server control, so server
            ' code can't set their text. Both start hidden with display:none.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            <div id=""divErrorMessage"" style=""display:none;""></div>" & vbCrLf & vbCrLf & "            "))
            panel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whole page: the doctype and html start tag, the head, the body with the form,
        ''' and the closing tags. InitializeCulture runs first so culture settings are in place
        ''' before any control is created or bound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As indent_deptissuemarkingdetails_aspx)
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.__BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        ''' <summary>
        ''' Order matters here. The resource pointer is set before the tree is built because the
        ''' head rendering and the resource literals read slices from it. File dependencies are then
        ''' attached to this instance. ValidateInput marks the request collections so later reads,
        ''' such as Request("Module") in __RenderHead1, are checked and raise
        ''' HttpRequestValidationException on markup-like input.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Fixed value reported as this page type's hash. The framework folds it into its view
        ''' state checks, so changing it affects how posted view state is matched to this page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1782500349
        End Function

        ''' <summary>
        ''' Delegates to the base page, which runs the full page life cycle for this request.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
