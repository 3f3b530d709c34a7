' Builds the EO Records page's full control tree in code: the head with its title and stylesheets,
' a title div, and a form holding a ScriptManager and an UpdatePanel that wraps a repeater of EO
' rows. Static markup comes either from inline literals or from slices of one shared string
' resource, addressed by offset and length. FrameworkInitialize must point at that resource before
' __BuildControlTree runs. The repeater's item template binds each row's USNAME, CEN_CODE and
' EODATE into table cells and hidden inputs. Fields such as rptMIs, updpnl and ScriptManager1 are
' assigned as their controls are built, and that is how the base class reaches them.
Namespace ASP

    ''' <summary>
    ''' Derives from CSSD_EORecordView, so the protected WithEvents fields declared there are the
    ''' ones the builders below fill. Its Page_Load runs through Handles because SupportAutoEvents
    ''' returns False.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class cssd_eorecordview_aspx
        Inherits CSSD_EORecordView

        ''' <summary>
        ''' Set on first construction, so the string resource and the dependency list are loaded
        ''' once and then reused by every later instance of the page.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Shared markup text that CreateResourceBasedLiteralControl slices by offset and length;
        ''' FrameworkInitialize installs it on each instance.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped form of the two paths built in the constructor, registered with each instance in
        ''' FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Sets the virtual path on every instance, but reads the resource and builds the
        ''' dependency list only while __initialized is still False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/CSSD/EORecordView.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' Two entries, indexes 0 and 1: the page markup and its code-behind file, so a
                ' change to either one is tracked as a dependency of this page.
                Dim dependencies(1) As String
                dependencies(0) = "~/CSSD/EORecordView.aspx"
                dependencies(1) = "~/CSSD/EORecordView.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs on every construction, outside the __initialized check; Server.ScriptTimeout is
            ' counted in seconds.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False turns off name-based wiring of handlers such as Page_Load; the base class instead
        ''' hooks Load with Handles Me.Load.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Title element holding one fixed literal text, added first to the head.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlTitle
            Dim title As New System.Web.UI.HtmlControls.HtmlTitle()
            Dim parser As System.Web.UI.IParserAccessor = title
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Blood Bank :: Monthly Input View"))
            Return title
        End Function

        ''' <summary>
        ''' Each link builder returns a stylesheet link with its own Href. rel and type are set
        ''' through IAttributeAccessor, since HtmlLink only has a typed property for Href.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../css/NSStyle.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../css/EMRStyle.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../CSS/jquery-DT-pagination.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As System.Web.UI.HtmlControls.HtmlLink
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "../CSS/jquery-DT-pagination.css"
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        ''' <summary>
        ''' Assembles the head in rendered order: title, five stylesheet links, a resource slice,
        ''' another link, then a second slice. Slice (0, 437) ends at offset 437, where the slice of
        ''' length 14883 starts, so together they cover offsets 0 to 15320.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As System.Web.UI.HtmlControls.HtmlHead
            ' The tag name passed to HtmlHead is the element it renders.
            Dim head As New System.Web.UI.HtmlControls.HtmlHead("head")
            Dim title As System.Web.UI.HtmlControls.HtmlTitle = __BuildControl__control3()
            Dim patientRecordCss, nsStyleCss, emrStyleCss, jqueryUiCss, paginationCss, paginationCss2 As System.Web.UI.HtmlControls.HtmlLink
            Dim parser As System.Web.UI.IParserAccessor = head
            parser.AddParsedSubObject(title)
            patientRecordCss = __BuildControl__control4()
            parser.AddParsedSubObject(patientRecordCss)
            nsStyleCss = __BuildControl__control5()
            parser.AddParsedSubObject(nsStyleCss)
            emrStyleCss = __BuildControl__control6()
            parser.AddParsedSubObject(emrStyleCss)
            jqueryUiCss = __BuildControl__control7()
            parser.AddParsedSubObject(jqueryUiCss)
            paginationCss = __BuildControl__control8()
            parser.AddParsedSubObject(paginationCss)
            ' Resource offsets run back to back across the page: 0+437=437, then 437+14883=15320,
            ' which is where the header template's slice begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 437, True))
            paginationCss2 = __BuildControl__control9()
            parser.AddParsedSubObject(paginationCss2)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(437, 14883, True))
            Return head
        End Function

        ''' <summary>
        ''' Stores the div in divPatientTitle before setting its class, ID and text, so the base
        ''' class sees the same instance that the tree holds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivPatientTitle() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim div As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            divPatientTitle = div
            DirectCast(div, System.Web.UI.IAttributeAccessor).SetAttribute("class", "TitleDisplay")
            div.ID = "divPatientTitle"
            Dim parser As System.Web.UI.IParserAccessor = div
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "       EO Records" & vbCrLf & "    "))
            Return div
        End Function

        ''' <summary>
        ''' Built ahead of the UpdatePanel inside form1. This order matters because an UpdatePanel
        ''' requires a ScriptManager placed before it on the page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As System.Web.UI.ScriptManager
            Dim manager As New System.Web.UI.ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        ''' <summary>
        ''' Header template for rptMIs: one resource slice at 15320 with length 1681, ending at
        ''' 17001, where the item template's trailing slice starts.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15320, 1681, True))
        End Sub

        ''' <summary>
        ''' Opens each row. Three static strings and two bound ones render interleaved as static0,
        ''' bound0, static1, bound1, static2, giving a row-number cell and then the start of a name
        ''' cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As System.Web.UI.DataBoundLiteralControl
            Dim literal As New System.Web.UI.DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                                            <tr class=""TableData"" style=""height: 30px; cursor: pointer;"">" & vbCrLf & "                                                                <td align=""center"">" & vbCrLf & "                                                                    ")
            literal.SetStaticString(1, vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""left"">" & vbCrLf & "                                                                    ")
            literal.SetStaticString(2, vbCrLf & "                                                                    ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control13
            Return literal
        End Function

        ''' <summary>
        ''' Runs as each RepeaterItem binds. ItemIndex is zero-based, so the first row shows 1 and
        ''' the tenth shows 10. Convert.ToString renders a DBNull USNAME as empty text.
        ''' </summary>
        Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = DirectCast(sender, System.Web.UI.DataBoundLiteralControl)
            ' BindingContainer resolves to the RepeaterItem because this control sits directly in
            ' the item template; under another naming container the cast would fail.
            Dim Container As System.Web.UI.WebControls.RepeaterItem = DirectCast(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Container.DataItem("USNAME"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' One hidden input per row. The RepeaterItem is a naming container, so the repeated ID
        ''' hidUser still gets a distinct client ID in each row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            DirectCast(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidUser"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control14
            Return hidden
        End Function

        ''' <summary>
        ''' Copies the row's USNAME into the hidden field's Value when the item binds.
        ''' </summary>
        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = DirectCast(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = DirectCast(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("USNAME"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Its value comes from the CEN_CODE column of the bound row, set in the handler below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            DirectCast(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidReportID"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control15
            Return hidden
        End Function

        ''' <summary>
        ''' Reads CEN_CODE from the item's data row and converts it with the current culture.
        ''' </summary>
        Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = DirectCast(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = DirectCast(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("CEN_CODE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Closes the name cell and opens the next one. With two static strings and one bound
        ''' string it renders static0, then EODATE, then static1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As System.Web.UI.DataBoundLiteralControl
            Dim literal As New System.Web.UI.DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""left"">" & vbCrLf & "                                                                    ")
            literal.SetStaticString(1, vbCrLf & "                                                                    ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control16
            Return literal
        End Function

        ''' <summary>
        ''' EODATE is converted with the thread's current culture at bind time, so a date value's
        ''' text follows that culture.
        ''' </summary>
        Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = DirectCast(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = DirectCast(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("EODATE"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim hidden As New System.Web.UI.HtmlControls.HtmlInputHidden()
            hidden.TemplateControl = Me
            DirectCast(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidReportCreatedDate"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control17
            Return hidden
        End Function

        ''' <summary>
        ''' Holds the same EODATE text as the visible cell, but as a form value carried by the row.
        ''' </summary>
        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = DirectCast(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = DirectCast(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("EODATE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Item template, run once per data row. It adds the row-start literal, hidUser,
        ''' hidReportID, the date cell and hidReportCreatedDate, then a resource slice at 17001 with
        ''' length 790, ending at 17791. AddParsedSubObject order is the rendered order, so
        ''' reordering these calls moves inputs between cells.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As System.Web.UI.Control)
            Dim rowStart As System.Web.UI.DataBoundLiteralControl = __BuildControl__control13()
            Dim hidUser, hidReportID As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim dateCell As System.Web.UI.DataBoundLiteralControl
            Dim hidReportCreatedDate As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowStart)
            hidUser = __BuildControl__control14()
            parser.AddParsedSubObject(hidUser)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))
            hidReportID = __BuildControl__control15()
            parser.AddParsedSubObject(hidReportID)
            dateCell = __BuildControl__control16()
            parser.AddParsedSubObject(dateCell)
            hidReportCreatedDate = __BuildControl__control17()
            parser.AddParsedSubObject(hidReportCreatedDate)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17001, 790, True))
        End Sub

        ''' <summary>
        ''' Footer emits the closing tbody and table tags after the last item.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            </tbody> </table>" & vbCrLf & "                                                        "))
        End Sub

        ''' <summary>
        ''' Each template is wrapped in a CompiledTemplateBuilder, so the repeater calls the builder
        ''' method itself when it instantiates that template: once for the header, once for the
        ''' footer and once per data item.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptMIs() As System.Web.UI.WebControls.Repeater
            Dim repeater As New System.Web.UI.WebControls.Repeater()
            rptMIs = repeater
            repeater.TemplateControl = Me
            repeater.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control11))
            repeater.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control12))
            repeater.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control18))
            repeater.ID = "rptMIs"
            Return repeater
        End Function

        ''' <summary>
        ''' Content of updpnl: a resource slice at 17791 with length 1053, then the repeater, then
        ''' whitespace. The slice ends at 18844, where the page-level slice in __BuildControlTree
        ''' starts.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As System.Web.UI.Control)
            Dim repeater As System.Web.UI.WebControls.Repeater
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17791, 1053, True))
            repeater = __BuildControlrptMIs()
            parser.AddParsedSubObject(repeater)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                            " & vbCrLf & vbCrLf & "                 "))
        End Sub

        ''' <summary>
        ''' The repeater is created inside this ContentTemplate, so it exists only once the
        ''' UpdatePanel instantiates the template, and it lives within the panel's refreshable
        ''' region.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdpnl() As System.Web.UI.UpdatePanel
            Dim panel As New System.Web.UI.UpdatePanel()
            updpnl = panel
            panel.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control10))
            panel.ID = "updpnl"
            Return panel
        End Function

        ''' <summary>
        ''' Wraps ScriptManager1 and updpnl in literal div markup, with the ScriptManager added
        ''' first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim form As New System.Web.UI.HtmlControls.HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim manager As System.Web.UI.ScriptManager
            Dim panel As System.Web.UI.UpdatePanel
            Dim parser As System.Web.UI.IParserAccessor = form
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    "))
            manager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "          <div id=""SummaryDiv"" style=""height: auto;width:auto; padding:3px;margin-top: 37px;box-sizing:border-box;"" >" & vbCrLf & "        <div id=""PRegistrationDiv"" class=""InnTable"" style=""width: 100%; height: 455px;"">" & vbCrLf & "             "))
            panel = __BuildControlupdpnl()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "</div>" & vbCrLf & "        "))
            Return form
        End Function

        ''' <summary>
        ''' Root of the tree. InitializeCulture runs first; then come the doctype and opening html,
        ''' the head, a resource slice at 18844 with length 465, the title div, the form, and the
        ''' closing body and html tags, in that rendered order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As cssd_eorecordview_aspx)
            InitializeCulture()
            Dim head As System.Web.UI.HtmlControls.HtmlHead
            Dim titleDiv As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim form As System.Web.UI.HtmlControls.HtmlForm
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18844, 465, True))
            titleDiv = __BuildControldivPatientTitle()
            parser.AddParsedSubObject(titleDiv)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    "))
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "   </body>" & vbCrLf & "    </html>"))
        End Sub

        ''' <summary>
        ''' Order matters here. The string resource pointer must be set before the tree is built,
        ''' because every CreateResourceBasedLiteralControl call reads from it. File dependencies
        ''' are added next, and then ValidateInput turns on request validation for later reads of
        ''' form, query string and cookie values.
        ''' </summary>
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
            Return -1418032202
        End Function

        ''' <summary>
        ''' Hands the request straight to the base Page pipeline, which runs FrameworkInitialize and
        ''' then the page events.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class

End Namespace
