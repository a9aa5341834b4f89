' Builds the control tree for a password strength policy help page when a request starts.
' FrameworkInitialize points the page at a shared string resource and then calls
' __BuildControlTree, which calls the head and form builders in turn. Each __BuildControl function
' creates one control, stores it in the matching inherited field and returns it, and its parent
' adds it through IParserAccessor. Static markup between controls comes either from inline
' literals or from offset and length slices of the shared resource. The only decision made at
' render time is in __RenderRadCodeBlock1, which picks an intro sentence based on the
' PasswordStrengthPolicyID query value.
Namespace ASP
    Public Class help_passwordstrength_aspx
        Inherits Global.help_passwordstrength

        ''' <summary>
        ''' Guards the one-time setup in the constructor; it is shared, so it is set once for the
        ''' whole type, not once per page instance.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Holds the page's markup text, read once and handed to SetStringResourcePointer on every
        ''' request; each CreateResourceBasedLiteralControl call cuts a slice out of it by offset
        ''' and length.
        ''' </summary>
        Private Shared __stringResource As Object

        ''' <summary>
        ''' Wrapped dependency list for the markup file and the code file; FrameworkInitialize
        ''' registers it with each instance so the framework tracks changes to either file.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Sets the virtual path on every instance, but only the first instance reads the string
        ''' resource and builds the dependency list; later instances reuse both shared fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/help/PasswordStrength.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' Upper bound 1 gives two slots, one for each dependency path assigned next.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/help/PasswordStrength.aspx"
                dependencies(1) = "~/help/passwordstrength.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set only after both shared fields are assigned, so an instance that
                ' sees it as True finds both values already filled.
                __initialized = True
            End If
        End Sub

        ''' <summary>
        ''' Returning False means page event handlers are not wired up by their method names, so a
        ''' base class handler runs only if it is attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The app-relative "~/" Href is resolved against the application root when the link
        ''' renders; rel and type go straight into the tag as plain attributes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As Global.System.Web.UI.HtmlControls.HtmlLink
            Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlLink = New Global.System.Web.UI.HtmlControls.HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' The title starts with no text, so it renders empty unless a title is assigned before
        ''' rendering.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As Global.System.Web.UI.HtmlControls.HtmlTitle
            Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTitle = New Global.System.Web.UI.HtmlControls.HtmlTitle()
            Return ctrl
        End Function

        ''' <summary>
        ''' Assigns the inherited litHead field before setting the ID; the literal renders whatever
        ''' Text it holds and nothing when that Text is empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Global.System.Web.UI.WebControls.Literal
            Dim ctrl As Global.System.Web.UI.WebControls.Literal = New Global.System.Web.UI.WebControls.Literal()
            Me.litHead = ctrl
            ctrl.ID = "litHead"
            Return ctrl
        End Function

        ''' <summary>
        ''' Its only child is the first resource slice, 1482 characters from offset 0; the head's
        ''' own slice starts at offset 1482, so the two slices sit back to back without overlap.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock2() As Global.Telerik.Web.UI.RadCodeBlock
            Dim ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock2 = ctrl
            ctrl.ID = "RadCodeBlock2"
            Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 1482, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' Children are added in render order: stylesheet link, script tags, title, litHead, a
        ''' resource slice and then RadCodeBlock2. Reordering these calls reorders the emitted head
        ''' markup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As Global.System.Web.UI.HtmlControls.HtmlHead
            Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlHead = New Global.System.Web.UI.HtmlControls.HtmlHead("head")
            Me.Head1 = ctrl
            ctrl.ID = "Head1"
            Dim link As Global.System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control2()
            Dim title As Global.System.Web.UI.HtmlControls.HtmlTitle
            Dim literal As Global.System.Web.UI.WebControls.Literal
            Dim codeBlock As Global.Telerik.Web.UI.RadCodeBlock
            Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(link)
            ' The script paths are root-absolute rather than "~/", so they are emitted as written
            ' and not rewritten against the application path; the two tags load in the order
            ' shown.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & "    "))
            title = Me.__BuildControl__control3()
            parser.AddParsedSubObject(title)
            literal = Me.__BuildControllitHead()
            parser.AddParsedSubObject(literal)
            ' Offset 1482 plus length 1522 ends at 3004, which is exactly where the main panel's
            ' first slice begins; the True flag marks the slice as ASCII-only text.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1482, 1522, True))
            codeBlock = Me.__BuildControlRadCodeBlock2()
            parser.AddParsedSubObject(codeBlock)
            Return ctrl
        End Function

        ''' <summary>
        ''' AsyncPostBackTimeout is in seconds, so 3600 lets an asynchronous postback run for up to
        ''' one hour before it times out.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Global.Telerik.Web.UI.RadScriptManager
            Dim ctrl As Global.Telerik.Web.UI.RadScriptManager = New Global.Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Return ctrl
        End Function

        ''' <summary>
        ''' ApplyStyleSheetSkin runs before the properties are set, so ImageUrl and ImageAlign below
        ''' override any value the stylesheet theme skin supplies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As Global.System.Web.UI.WebControls.Image
            Dim ctrl As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
            Me.Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-strength-policies-16.png"
            ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
            Return ctrl
        End Function

        ''' <summary>
        ''' Has no parsed children; its whole output comes from __RenderRadCodeBlock1, which is
        ''' attached as the render delegate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
            Dim ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = ctrl
            ctrl.ID = "RadCodeBlock1"
            ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
            Return ctrl
        End Function

        ''' <summary>
        ''' Request.QueryString yields Nothing for a missing key, and VB treats Nothing = "" as
        ''' True. A request without the parameter, or with "PasswordStrengthPolicyID=" left empty,
        ''' gets the "set for this Password List" sentence, while "?PasswordStrengthPolicyID=5" gets
        ''' the "you selected" sentence. The value itself is only tested and never written out.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
            __w.Write(vbCrLf & "            ")
            If Request.QueryString("PasswordStrengthPolicyID") = "" Then
                __w.Write(vbCrLf & "                Below are the specifics for the Password Strength Policy which is set for this Password List.<br /><br />" & vbCrLf & "            ")
            Else
                __w.Write(vbCrLf & "                Below are the specifics for the Password Strength Policy you selected.<br /><br />" & vbCrLf & "            ")
            End If
        End Sub

        ''' <summary>
        ''' Label1 through Label6 are created the same way: skinned, given an ID and no Text. Each
        ''' renders only what is assigned to its inherited field before render, and each sits in a
        ''' table cell between resource slices.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel4() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label4"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel5() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel6() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label6"
            Return ctrl
        End Function

        ''' <summary>
        ''' Image has no CausesValidation or style property here, so SetAttribute puts both straight
        ''' into the img tag as given; "~/" in ImageUrl is resolved against the application root.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPasswordComplianceStrengthImage() As Global.System.Web.UI.WebControls.Image
            Dim ctrl As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
            Me.PasswordComplianceStrengthImage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PasswordComplianceStrengthImage"
            ctrl.ImageUrl = "~/images/pstrength3_l.png"
            ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.AbsMiddle
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("CausesValidation", "false")
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "float: left;")
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlComplianceMandatoryImage() As Global.System.Web.UI.WebControls.Image
            Dim ctrl As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
            Me.ComplianceMandatoryImage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ComplianceMandatoryImage"
            ' Unlike the other images, this path starts with "/" and not "~/", so it is emitted
            ' unchanged and always points at the site root.
            ctrl.ImageUrl = "/images/yes.png"
            ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.AbsMiddle
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("CausesValidation", "false")
            Return ctrl
        End Function

        ''' <summary>
        ''' Label7 through Label10 follow the same pattern as Label1 to Label6 and fill the cells
        ''' between the later resource slices.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label7"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel8() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label8"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel9() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label9 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label9"
            Return ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel10() As Global.System.Web.UI.WebControls.Label
            Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
            Me.Label10 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label10"
            Return ctrl
        End Function

        ''' <summary>
        ''' "return false" in OnClientClick stops the postback the link would otherwise make, so no
        ''' server Click event fires; CloseWnd must exist in the script loaded by the page.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlButton2() As Global.System.Web.UI.WebControls.LinkButton
            Dim ctrl As Global.System.Web.UI.WebControls.LinkButton = New Global.System.Web.UI.WebControls.LinkButton()
            Me.Button2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Button2"
            ctrl.CssClass = "stLink2"
            ctrl.Text = "Close"
            ctrl.OnClientClick = "CloseWnd();return false;"
            CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 30px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' Children are added in the exact order they render, and the resource slices chain without
        ''' gaps: 3004+968=3972, 3972+286=4258, and so on up to 7974+380=8354. Inserting a control
        ''' means placing it between the right two slices.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel = New Global.Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            Dim titleImage As Global.System.Web.UI.WebControls.Image
            Dim mandatoryImage As Global.System.Web.UI.WebControls.Image
            Dim label7Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label8Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label9Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label10Ctrl As Global.System.Web.UI.WebControls.Label
            Dim closeButton As Global.System.Web.UI.WebControls.LinkButton
            Dim codeBlock As Global.Telerik.Web.UI.RadCodeBlock
            Dim label1Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label2Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label3Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label4Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label5Ctrl As Global.System.Web.UI.WebControls.Label
            Dim label6Ctrl As Global.System.Web.UI.WebControls.Label
            Dim strengthImage As Global.System.Web.UI.WebControls.Image
            Dim parser As Global.System.Web.UI.IParserAccessor
            ' Unit is a value type, so reusing size for Height after assigning Width leaves Width
            ' at its own 100% copy.
            Dim size As Global.System.Web.UI.WebControls.Unit = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
            ctrl.Width = size
            size = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
            ctrl.Height = size
            ctrl.CssClass = "mainPanel"
            parser = ctrl
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf & "     <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">"))
            titleImage = Me.__BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            ' This literal continues the title div opened by the previous literal, around Image2,
            ' and then opens the table whose first cell holds RadCodeBlock1.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;Password Strength Policy</div> " & vbCrLf & "    <div class=""line"" style=""width: 240px;""></div>  " & vbCrLf & "        <br />" & vbCrLf & "        <table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""width: 600px"">" & vbCrLf & "      <tr>" & vbCrLf & "        <td>" & vbCrLf & "            "))
            codeBlock = Me.__BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            ' This slice starts at 3004, right where the head slice (1482, 1522) ended. Each later
            ' slice's offset is the previous offset plus its length.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3004, 968, True))
            label1Ctrl = Me.__BuildControlLabel1()
            parser.AddParsedSubObject(label1Ctrl)
            ' Label1's cell is closed here and followed by the "Minimum Lower Case Characters"
            ' heading cell; Label2's cell opens at the end of this literal.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "              <td class=""style3"">Minimum Lower Case Characters</td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "              <td style=""background-color: #f5f6f7; color: #494949; vertical-align: top;"" class=""style4"">"))
            label2Ctrl = Me.__BuildControlLabel2()
            parser.AddParsedSubObject(label2Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3972, 286, True))
            label3Ctrl = Me.__BuildControlLabel3()
            parser.AddParsedSubObject(label3Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4258, 283, True))
            label4Ctrl = Me.__BuildControlLabel4()
            parser.AddParsedSubObject(label4Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4541, 282, True))
            label5Ctrl = Me.__BuildControlLabel5()
            parser.AddParsedSubObject(label5Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4823, 282, True))
            label6Ctrl = Me.__BuildControlLabel6()
            parser.AddParsedSubObject(label6Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5105, 306, True))
            strengthImage = Me.__BuildControlPasswordComplianceStrengthImage()
            parser.AddParsedSubObject(strengthImage)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5411, 297, True))
            mandatoryImage = Me.__BuildControlComplianceMandatoryImage()
            parser.AddParsedSubObject(mandatoryImage)
            ' At 1446 characters this is the longest slice inside the panel, running from 5708 up
            ' to the 7154 offset where Label7's following slice begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5708, 1446, True))
            label7Ctrl = Me.__BuildControlLabel7()
            parser.AddParsedSubObject(label7Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7154, 273, True))
            label8Ctrl = Me.__BuildControlLabel8()
            parser.AddParsedSubObject(label8Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7427, 274, True))
            label9Ctrl = Me.__BuildControlLabel9()
            parser.AddParsedSubObject(label9Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7701, 273, True))
            label10Ctrl = Me.__BuildControlLabel10()
            parser.AddParsedSubObject(label10Ctrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7974, 380, True))
            closeButton = Me.__BuildControlButton2()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div> " & vbCrLf & "        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' The script manager is added to the form before MainPanel, so it already exists when the
        ''' Ajax panel that comes after it is set up and rendered.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
            Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlForm = New Global.System.Web.UI.HtmlControls.HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim scriptManager As Global.Telerik.Web.UI.RadScriptManager
            Dim panel As Global.Telerik.Web.UI.RadAjaxPanel
            Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
            scriptManager = Me.__BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            ' The outer div with overflow auto wraps the panel, and the literal after the panel
            ' closes this div.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf & "        "))
            panel = Me.__BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whole page in document order: doctype, html opening tag, head, body opening
        ''' tag, form, and then the closing tags.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As help_passwordstrength_aspx)
            ' Always encrypts view state whether or not any control asks for it, and it is set
            ' before any child control is created.
            __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
            ' Culture is set up before any control is built, so culture-sensitive values formatted
            ' during construction use it.
            Me.InitializeCulture()
            Dim head As Global.System.Web.UI.HtmlControls.HtmlHead
            Dim form As Global.System.Web.UI.HtmlControls.HtmlForm
            Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf))
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.__BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        ''' <summary>
        ''' The order matters here. The resource pointer must be set before the tree is built,
        ''' because every CreateResourceBasedLiteralControl call reads from it. Dependencies are
        ''' then registered, and ValidateInput turns on validation that runs whenever Form,
        ''' QueryString or Cookies are read later, including the query read in
        ''' __RenderRadCodeBlock1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed constant that the framework uses to identify this page type, so the
        ''' value is the same for every instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1950688979
        End Function

        ''' <summary>
        ''' Only forwards to the base class, so request handling is the standard page lifecycle that
        ''' ends up calling FrameworkInitialize.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
