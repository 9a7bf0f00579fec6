Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class fainterface_saleandvatheadmarking_aspx
        Inherits Global.FAInterface_SaleAndVatHeadMarking

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/FAInterface/SaleAndVatHeadMarking.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/FAInterface/SaleAndVatHeadMarking.aspx"
                dependencies(1) = "~/FAInterface/SaleAndVatHeadMarking.aspx.vb"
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

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("Sale And Vat Head Marking"))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "css/FAIStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.min.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/listbox.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/jquery-DT-pagination.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim pageHead As New HtmlHead("head")
            Dim title As HtmlTitle = Me.__BuildControl__control3()
            Dim parser As IParserAccessor = pageHead
            parser.AddParsedSubObject(title)
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 257, True))
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(606, 12765, True))
            Return pageHead
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim manager As New ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       <div class=""divNormalMessage"">" & vbCrLf & "                            Processing.. Please Wait..." & vbCrLf & "                           </div>" & vbCrLf & "                       "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim progress As New UpdateProgress()
            divLoadMessage = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            progress.ID = "divLoadMessage"
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllbl_purchasetaxbased() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lbl_purchasetaxbased = label
            label.TemplateControl = Me
            label.ID = "lbl_purchasetaxbased"
            CType(label, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:blue;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbStore() As HtmlSelect
            Dim storeList As New HtmlSelect()
            cmbStore = storeList
            storeList.TemplateControl = Me
            CType(storeList, IAttributeAccessor).SetAttribute("class", "input_single2")
            storeList.ID = "cmbStore"
            storeList.Name = "cmbStore"
            CType(storeList, IAttributeAccessor).SetAttribute("onclick", "return cmbStore_onclick()")
            Return storeList
        End Function

        <DebuggerNonUserCode()>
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

        <DebuggerNonUserCode()>
        Private Function __BuildControllbl_purchasetaxbased1() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lbl_purchasetaxbased1 = label
            label.TemplateControl = Me
            label.ID = "lbl_purchasetaxbased1"
            CType(label, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:blue;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllbl_ptaxseperation() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lbl_ptaxseperation = label
            label.TemplateControl = Me
            label.ID = "lbl_ptaxseperation"
            CType(label, IAttributeAccessor).SetAttribute("style", "padding-left: 0px;color:black;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblItemCatName"
            AddHandler label.DataBinding, AddressOf Me.__DataBinding__control17
            Return label
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.ToolTip = Convert.ToString(container.DataItem("Mcc_Desc"), CultureInfo.CurrentCulture)
            target.Text = Convert.ToString(container.DataItem("Mcc_Desc"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnItemCatCode"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control18
            Return hidden
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("MC_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "HidItem"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control19
            Return hidden
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Mcc_Desc"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control16), Nothing)
            field.HeaderText = "<b>Item Category</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            textBox.ID = "txtSaleAc"
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control22
            Return textBox
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Descsale"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsaleac"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control23
            Return hidden
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesales"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control21), Nothing)
            field.HeaderText = "<b>Sale Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            textBox.ID = "txtDiscountAc"
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control26
            Return textBox
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("nacc_descsaledis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdndiscountac"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control27
            Return hidden
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25), Nothing)
            field.HeaderText = "<b>Discount Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            textBox.ID = "txtSaleReturnAc"
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control30
            Return textBox
        End Function

        Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Descsaleret"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalereturn"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control31
            Return hidden
        End Function

        Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesret"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control29), Nothing)
            field.HeaderText = "<b>Sale Return Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            textBox.ID = "txtReturnDiscountAc"
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control34
            Return textBox
        End Function

        Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("nacc_descsaleretdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnreturndiscount"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control35
            Return hidden
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesretdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control33), Nothing)
            field.HeaderText = "<b>Return Discount Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control15())
            __ctrl.Add(Me.__BuildControl__control20())
            __ctrl.Add(Me.__BuildControl__control24())
            __ctrl.Add(Me.__BuildControl__control28())
            __ctrl.Add(Me.__BuildControl__control32())
        End Sub

        <DebuggerNonUserCode()>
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
            Me.__BuildControl__control12(grid.PagerSettings)
            Me.__BuildControl__control13(grid.PagerStyle)
            Me.__BuildControl__control14(grid.Columns)
            Return grid
        End Function

        <DebuggerNonUserCode()>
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

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As Label
            Dim label As New Label()
            label.TemplateControl = Me
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblTaxName"
            AddHandler label.DataBinding, AddressOf Me.__DataBinding__control41
            Return label
        End Function

        Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.ToolTip = Convert.ToString(container.DataItem("TXC_DESC"), CultureInfo.CurrentCulture)
            target.Text = Convert.ToString(container.DataItem("TXC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnTaxname"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control42
            Return hidden
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("TX_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdntaxdesc"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control43
            Return hidden
        End Function

        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("TXC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40), Nothing)
            field.HeaderText = "<b>Tax Name</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(5.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(5.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtsalecgst"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control46
            Return textBox
        End Function

        Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salecgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalecgst"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control47
            Return hidden
        End Function

        Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalescgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control45), Nothing)
            field.HeaderText = "<b>CGST Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtsalesgst"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control50
            Return textBox
        End Function

        Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_salesgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalesgst"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control51
            Return hidden
        End Function

        Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("NACC_CODESALESSGST"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control49(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control51())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control49), Nothing)
            field.HeaderText = "<b>SGST Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtsalecess"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control54
            Return textBox
        End Function

        Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salecess"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalecess"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control55
            Return hidden
        End Function

        Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalescess"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control54())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control55())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control53), Nothing)
            field.HeaderText = "<b>CESS Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtsales"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control58
            Return textBox
        End Function

        Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Sales"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsales"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control59
            Return hidden
        End Function

        Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesales"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control58())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control59())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control57), Nothing)
            field.HeaderText = "<b>Sales Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtsalesdis"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control62
            Return textBox
        End Function

        Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salesdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalesdis"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control63
            Return hidden
        End Function

        Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control62())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control63())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control61), Nothing)
            field.HeaderText = "<b>Sale Discount</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtSRetcgst"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control66
            Return textBox
        End Function

        Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salesretcgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnSretcgst"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control67
            Return hidden
        End Function

        Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesretcgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control66())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control67())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control65), Nothing)
            field.HeaderText = "<b>CGST Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtSRetsgst"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control70
            Return textBox
        End Function

        Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_salesretsgst"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnSretsgst"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control71
            Return hidden
        End Function

        Public Sub __DataBinding__control71(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("NACC_CODESALESRETSGST"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control70())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control71())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control69), Nothing)
            field.HeaderText = "<b>SGST Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtSRetcess"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control74
            Return textBox
        End Function

        Public Sub __DataBinding__control74(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_salesretcess"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnSretcess"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control75
            Return hidden
        End Function

        Public Sub __DataBinding__control75(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("NACC_CODESALESRETCESS"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control74())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control75())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control73), Nothing)
            field.HeaderText = "<b>CESS Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtSReturn"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control78
            Return textBox
        End Function

        Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salesret"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnsalesret"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control79
            Return hidden
        End Function

        Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesret"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control77(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control78())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control79())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control77), Nothing)
            field.HeaderText = "<b>Sales Return Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlInputText
            Dim textBox As New HtmlInputText()
            textBox.TemplateControl = Me
            CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
            textBox.ID = "txtReturndis"
            CType(textBox, IAttributeAccessor).SetAttribute("style", "width:90%;")
            AddHandler textBox.DataBinding, AddressOf Me.__DataBinding__control82
            Return textBox
        End Function

        Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Salesretdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hdnreturndis"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control83
            Return hidden
        End Function

        Public Sub __DataBinding__control83(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(container.DataItem("Nacc_Codesalesretdis"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control82())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(Me.__BuildControl__control83())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control81), Nothing)
            field.HeaderText = "<b>Return Discount Account</b>"
            field.HeaderStyle.CssClass = "grdHeader grdHeader1"
            field.HeaderStyle.Width = New Unit(7.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(7.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control39())
            __ctrl.Add(Me.__BuildControl__control44())
            __ctrl.Add(Me.__BuildControl__control48())
            __ctrl.Add(Me.__BuildControl__control52())
            __ctrl.Add(Me.__BuildControl__control56())
            __ctrl.Add(Me.__BuildControl__control60())
            __ctrl.Add(Me.__BuildControl__control64())
            __ctrl.Add(Me.__BuildControl__control68())
            __ctrl.Add(Me.__BuildControl__control72())
            __ctrl.Add(Me.__BuildControl__control76())
            __ctrl.Add(Me.__BuildControl__control80())
        End Sub

        <DebuggerNonUserCode()>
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
            Me.__BuildControl__control36(grid.PagerSettings)
            Me.__BuildControl__control37(grid.PagerStyle)
            Me.__BuildControl__control38(grid.Columns)
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnAttrId() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnAttrId = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnAttrId"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13371, 262, True))
            parser.AddParsedSubObject(Me.__BuildControllbl_purchasetaxbased())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  </tr> " & vbCrLf & "                  <tr>" & vbCrLf & "                  <td width=""10%"">" & vbCrLf & "                  Store" & vbCrLf & "                  </td>" & vbCrLf & "                  <td width= ""40%"">" & vbCrLf & "                   "))
            parser.AddParsedSubObject(Me.__BuildControlcmbStore())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  <td width= ""16%"">" & vbCrLf & "                  "))
            parser.AddParsedSubObject(Me.__BuildControlcounterok())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  <td>" & vbCrLf & "                  "))
            parser.AddParsedSubObject(Me.__BuildControllbl_purchasetaxbased1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  </td>" & vbCrLf & "                  </tr>" & vbCrLf & "                  <tr>" & vbCrLf & "                  <td colspan=""3""></td>" & vbCrLf & "                  <td>" & vbCrLf & "                  "))
            parser.AddParsedSubObject(Me.__BuildControllbl_ptaxseperation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13633, 397, True))
            parser.AddParsedSubObject(Me.__BuildControlGrdCategory())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div id=""divFooterTools"" class=""LGBorder LGShadow"">" & vbCrLf & "                                "))
            parser.AddParsedSubObject(Me.__BuildControlbtSave())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14030, 452, True))
            parser.AddParsedSubObject(Me.__BuildControlGrdTaxSec())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14482, 301, True))
            parser.AddParsedSubObject(Me.__BuildControlhdnAttrId())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
            panel.ID = "UpdatePanel1"
            CType(panel, IAttributeAccessor).SetAttribute("style", "margin-left: 3px")
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "                "))
            parser.AddParsedSubObject(Me.__BuildControldivLoadMessage())
            parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "             <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none"">" & vbCrLf & "                 </div>" & vbCrLf & "                 <div class=""spacerdiv"">" & vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "                 "))
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "    " & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As fainterface_saleandvatheadmarking_aspx)
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "<div id=""divErrorMessage"" style="""">" & vbCrLf & "    </div>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -424018987
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
