Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class frontdesk_packagerate_aspx
        Inherits Global.FrontDesk_PackageRate

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/FrontDesk/PackageRate.aspx"
            If Not frontdesk_packagerate_aspx.__initialized Then
                frontdesk_packagerate_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/FrontDesk/PackageRate.aspx"
                dependencies(1) = "~/FrontDesk/PackageRate.aspx.vb"
                frontdesk_packagerate_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                frontdesk_packagerate_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManger1() As ScriptManager
            Dim manager As New ScriptManager()
            ScriptManger1 = manager
            manager.ID = "ScriptManger1"
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim progress As New UpdateProgress()
            divLoadMessage = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
            progress.ID = "divLoadMessage"
            Return progress
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddlPackageName() As HtmlSelect
            Dim packageSelect As New HtmlSelect()
            ddlPackageName = packageSelect
            CType(packageSelect, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            packageSelect.ID = "ddlPackageName"
            Return packageSelect
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnPackageSearch() As Button
            Dim searchButton As New Button()
            btnPackageSearch = searchButton
            searchButton.ApplyStyleSheetSkin(Me)
            searchButton.ID = "btnPackageSearch"
            searchButton.AccessKey = "R"
            searchButton.CssClass = "NewButton"
            searchButton.Text = "Search[Alt+R]"
            searchButton.ToolTip = "Search Package"
            searchButton.UseSubmitBehavior = True
            CType(searchButton, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                                    height: 30px;")
            Return searchButton
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim clearButton As New HtmlInputButton()
            btnClear = clearButton
            CType(clearButton, IAttributeAccessor).SetAttribute("type", "button")
            clearButton.ID = "btnClear"
            CType(clearButton, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(clearButton, IAttributeAccessor).SetAttribute("style", "width: 100px;" & vbCrLf & "                                    height: 30px;")
            CType(clearButton, IAttributeAccessor).SetAttribute("title", "Click for Clear")
            CType(clearButton, IAttributeAccessor).SetAttribute("accesskey", "C")
            clearButton.Value = "Clear[Alt+C]"
            Return clearButton
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidHeight() As HtmlInputHidden
            Dim heightField As New HtmlInputHidden()
            hidHeight = heightField
            CType(heightField, IAttributeAccessor).SetAttribute("type", "hidden")
            heightField.ID = "hidHeight"
            heightField.Value = ""
            Return heightField
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddecimalcount() As HtmlInputHidden
            Dim decimalCountField As New HtmlInputHidden()
            hiddecimalcount = decimalCountField
            CType(decimalCountField, IAttributeAccessor).SetAttribute("type", "hidden")
            decimalCountField.ID = "hiddecimalcount"
            Return decimalCountField
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPatientSearch() As HtmlGenericControl
            Dim patientDiv As New HtmlGenericControl("div")
            PatientSearch = patientDiv
            patientDiv.TemplateControl = Me
            patientDiv.ID = "PatientSearch"
            CType(patientDiv, IAttributeAccessor).SetAttribute("style", "width: 100%; box-sizing: border-box;" & vbCrLf & "                    height: 70px; padding: 8px; margin-top: -6px;")
            Dim packageSelect As HtmlSelect
            Dim searchButton As Button
            Dim clearButton As HtmlInputButton
            Dim heightField, decimalCountField As HtmlInputHidden
            Dim parser As IParserAccessor = CType(patientDiv, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 336, True))
            packageSelect = __BuildControlddlPackageName()
            parser.AddParsedSubObject(packageSelect)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <div class="""">" & vbCrLf & "                                <p>" & vbCrLf & "                                    &nbsp</p>" & vbCrLf & "                                "))
            searchButton = __BuildControlbtnPackageSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            clearButton = __BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
            heightField = __BuildControlhidHeight()
            parser.AddParsedSubObject(heightField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            decimalCountField = __BuildControlhiddecimalcount()
            parser.AddParsedSubObject(decimalCountField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div id=""divMessage"" class=""divLoadStatus"" style=""display: none"">" & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return patientDiv
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(25.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control10
            Return literal
        End Function

        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = __BuildControl__control10()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As TemplateField
            Dim column As New TemplateField()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9), Nothing)
            column.HeaderText = "Sl#"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As BoundField
            Dim column As New BoundField()
            column.DataField = "PKC_DESC"
            column.HeaderText = "Package Name"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As BoundField
            Dim column As New BoundField()
            column.DataField = "PKC_ALIAS"
            column.HeaderText = "Short Name"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As Label
            Dim amountLabel As New Label()
            amountLabel.TemplateControl = Me
            amountLabel.ApplyStyleSheetSkin(Me)
            amountLabel.ID = "lblDailyRent"
            CType(amountLabel, IAttributeAccessor).SetAttribute("Style", "text-align:right !important;")
            AddHandler amountLabel.DataBinding, AddressOf __DataBinding__control15
            Return amountLabel
        End Function

        Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim amountLabel As Label = CType(sender, Label)
            container = CType(amountLabel.BindingContainer, IDataItemContainer)
            Dim dataItem As Object = container.DataItem
            amountLabel.Text = Convert.ToString(FormatNumber(dataItem("PKN_AMOUNT"), CInt(hiddecimalcount.Value)), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            Dim amountLabel As Label
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        "))
            amountLabel = __BuildControl__control15()
            parser.AddParsedSubObject(amountLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As TemplateField
            Dim column As New TemplateField()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control14), Nothing)
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Right
            column.HeaderStyle.CssClass = "headerstyle right1"
            column.ItemStyle.CssClass = "rateItemStyle "
            column.HeaderText = "Amount"
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As BoundField
            Dim column As New BoundField()
            column.DataField = "PKC_REMARKS"
            column.HeaderText = "Remark"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As Label
            Dim durationLabel As New Label()
            durationLabel.TemplateControl = Me
            durationLabel.ApplyStyleSheetSkin(Me)
            durationLabel.ID = "lblDuration"
            AddHandler durationLabel.DataBinding, AddressOf __DataBinding__control19
            Return durationLabel
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim durationLabel As Label = CType(sender, Label)
            container = CType(durationLabel.BindingContainer, IDataItemContainer)
            durationLabel.Text = Convert.ToString(Me.Eval("PKN_DURATION"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Label
            Dim durTypeLabel As New Label()
            durTypeLabel.TemplateControl = Me
            durTypeLabel.ApplyStyleSheetSkin(Me)
            durTypeLabel.ID = "lblDurType"
            AddHandler durTypeLabel.DataBinding, AddressOf __DataBinding__control20
            Return durTypeLabel
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim durTypeLabel As Label = CType(sender, Label)
            container = CType(durTypeLabel.BindingContainer, IDataItemContainer)
            durTypeLabel.Text = Convert.ToString(Me.Eval("PKC_DURTYPE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As Control)
            Dim durationLabel, durTypeLabel As Label
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            durationLabel = __BuildControl__control19()
            parser.AddParsedSubObject(durationLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            durTypeLabel = __BuildControl__control20()
            parser.AddParsedSubObject(durTypeLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As TemplateField
            Dim column As New TemplateField()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control18), Nothing)
            column.HeaderText = "Duration"
            __BuildControl__control21(column.HeaderStyle)
            __BuildControl__control22(column.ItemStyle)
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As DataControlFieldCollection)
            Dim serialColumn As TemplateField = __BuildControl__control8()
            __ctrl.Add(serialColumn)
            Dim nameColumn As BoundField = __BuildControl__control11()
            __ctrl.Add(nameColumn)
            Dim aliasColumn As BoundField = __BuildControl__control12()
            __ctrl.Add(aliasColumn)
            Dim amountColumn As TemplateField = __BuildControl__control13()
            __ctrl.Add(amountColumn)
            Dim remarksColumn As BoundField = __BuildControl__control16()
            __ctrl.Add(remarksColumn)
            Dim durationColumn As TemplateField = __BuildControl__control17()
            __ctrl.Add(durationColumn)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgrdPackageSearch() As GridView
            Dim grid As New GridView()
            grdPackageSearch = grid
            grid.TemplateControl = Me
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "grdPackageSearch"
            grid.CssClass = "CommonTable dataTable grdPatient"
            grid.BorderStyle = BorderStyle.None
            grid.CellSpacing = 0
            grid.CellPadding = 4
            grid.AllowPaging = True
            grid.AutoGenerateColumns = False
            grid.PageSize = 10
            grid.GridLines = GridLines.None
            grid.Width = New Unit(100.0R, UnitType.Percentage)
            __BuildControl__control4(grid.RowStyle)
            __BuildControl__control5(grid.PagerSettings)
            __BuildControl__control6(grid.PagerStyle)
            __BuildControl__control7(grid.Columns)
            Return grid
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim patientDiv As HtmlGenericControl
            Dim grid As GridView
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            patientDiv = __BuildControlPatientSearch()
            parser.AddParsedSubObject(patientDiv)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(336, 320, True))
            grid = __BuildControlgrdPackageSearch()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnPackageSearch"
            trigger.EventName = "Click"
            Return trigger
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnClear"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim searchTrigger As AsyncPostBackTrigger = __BuildControl__control24()
            __ctrl.Add(searchTrigger)
            Dim clearTrigger As AsyncPostBackTrigger = __BuildControl__control25()
            __ctrl.Add(clearTrigger)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control3))
            panel.ID = "UpdatePanel1"
            __BuildControl__control23(panel.Triggers)
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnExportExcel() As HtmlInputButton
            Dim exportButton As New HtmlInputButton()
            btnExportExcel = exportButton
            CType(exportButton, IAttributeAccessor).SetAttribute("type", "button")
            exportButton.ID = "btnExportExcel"
            CType(exportButton, IAttributeAccessor).SetAttribute("class", "NewButton")
            exportButton.Value = "Export to Excel"
            CType(exportButton, IAttributeAccessor).SetAttribute("title", "Click to Download as Excel")
            Return exportButton
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnExit() As HtmlInputButton
            Dim exitButton As New HtmlInputButton()
            btnExit = exitButton
            CType(exitButton, IAttributeAccessor).SetAttribute("type", "button")
            exitButton.ID = "btnExit"
            CType(exitButton, IAttributeAccessor).SetAttribute("class", "NewButton")
            exitButton.Value = "Close"
            CType(exitButton, IAttributeAccessor).SetAttribute("title", "Clear Search Data")
            Return exitButton
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnDiv() As HtmlGenericControl
            Dim buttonList As New HtmlGenericControl("ul")
            btnDiv = buttonList
            buttonList.ID = "btnDiv"
            CType(buttonList, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            CType(buttonList, IAttributeAccessor).SetAttribute("style", "border-top: 0px; text-align: right;" & vbCrLf & "                padding: 8px; background-color: #e4e4e4;")
            Dim exportButton, exitButton As HtmlInputButton
            Dim parser As IParserAccessor = CType(buttonList, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <li>" & vbCrLf & "                    "))
            exportButton = __BuildControlbtnExportExcel()
            parser.AddParsedSubObject(exportButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "                <li>" & vbCrLf & "                    "))
            exitButton = __BuildControlbtnExit()
            parser.AddParsedSubObject(exitButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "            "))
            Return buttonList
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivdemmy() As HtmlGenericControl
            Dim footerDiv As New HtmlGenericControl("div")
            divdemmy = footerDiv
            footerDiv.ID = "divdemmy"
            CType(footerDiv, IAttributeAccessor).SetAttribute("style", "height: 20px; position: fixed; bottom: 23px;" & vbCrLf & "            text-align: center; width: 100%; display: none;")
            Dim buttonList As HtmlGenericControl
            Dim parser As IParserAccessor = CType(footerDiv, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            buttonList = __BuildControlbtnDiv()
            parser.AddParsedSubObject(buttonList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Return footerDiv
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlfrmDoctorSearch() As HtmlForm
            Dim pageForm As New HtmlForm()
            frmDoctorSearch = pageForm
            pageForm.ID = "frmDoctorSearch"
            Dim manager As ScriptManager
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim footerDiv As HtmlGenericControl
            Dim parser As IParserAccessor = CType(pageForm, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            manager = __BuildControlScriptManger1()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(656, 298, True))
            progress = __BuildControldivLoadMessage()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            panel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            footerDiv = __BuildControldivdemmy()
            parser.AddParsedSubObject(footerDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    " & vbCrLf & "    <!--container-->" & vbCrLf & "    "))
            Return pageForm
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As frontdesk_packagerate_aspx)
            Me.InitializeCulture()
            Dim pageForm As HtmlForm
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(954, 3818, True))
            pageForm = __BuildControlfrmDoctorSearch()
            parser.AddParsedSubObject(pageForm)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(frontdesk_packagerate_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(frontdesk_packagerate_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1775760753
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
