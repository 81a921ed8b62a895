Partial Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComboItemsForm3))
        Me.SetGroupPanel(New DevComponents.DotNetBar.Controls.GroupPanel())
        Me.SetTopPanel(New DevComponents.DotNetBar.PanelEx())
        Me.SetPanelButton(New DevComponents.DotNetBar.ButtonX())
        Me.SetPanelTextBox(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetTextBox1(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel1(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox2(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel2(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox3(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel3(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox4(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel4(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox5(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel5(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox6(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel6(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox7(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel7(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox8(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel8(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox9(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel9(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox10(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel10(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox11(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel11(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox12(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel12(New DevComponents.DotNetBar.LabelX())
        Me.SetComboBox1(New DevComponents.DotNetBar.Controls.ComboBoxEx())
        Me.SetFirstItem(New DevComponents.Editors.ComboItem())
        Me.SetSecondItem(New DevComponents.Editors.ComboItem())
        Me.SetThirdItem(New DevComponents.Editors.ComboItem())
        Me.SetFourthItem2(New DevComponents.Editors.ComboItem())
        Me.SetFifthItem2(New DevComponents.Editors.ComboItem())
        Me.SetSixthItem3(New DevComponents.Editors.ComboItem())
        Me.SetSeventhItem3(New DevComponents.Editors.ComboItem())
        Me.SetEighthItem3(New DevComponents.Editors.ComboItem())
        Me.SetNinthItem3(New DevComponents.Editors.ComboItem())
        Me.SetTenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetEleventhItem3(New DevComponents.Editors.ComboItem())
        Me.SetTwelfthItem3(New DevComponents.Editors.ComboItem())
        Me.SetThirteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetFourteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetFifteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetSixteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetSeventeenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetEighteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetNineteenthItem3(New DevComponents.Editors.ComboItem())
        Me.SetTwentiethItem3(New DevComponents.Editors.ComboItem())
        Me.SetTwentyFirstItem3(New DevComponents.Editors.ComboItem())
        Me.SetComboItem23(New DevComponents.Editors.ComboItem())
        Me.SetComboItem22(New DevComponents.Editors.ComboItem())
        Me.SetComboItem32(New DevComponents.Editors.ComboItem())
        Me.SetComboItem42(New DevComponents.Editors.ComboItem())
        Me.SetComboItem52(New DevComponents.Editors.ComboItem())
        Me.SetComboItem6(New DevComponents.Editors.ComboItem())
        Me.SetComboItem7(New DevComponents.Editors.ComboItem())
        Me.SetComboItem8(New DevComponents.Editors.ComboItem())
        Me.SetComboItem9(New DevComponents.Editors.ComboItem())
        Me.SetComboItem10(New DevComponents.Editors.ComboItem())
        Me.SetComboItem11(New DevComponents.Editors.ComboItem())
        Me.SetComboItem12(New DevComponents.Editors.ComboItem())
        Me.SetComboItem13(New DevComponents.Editors.ComboItem())
        Me.SetComboItem14(New DevComponents.Editors.ComboItem())
        Me.SetComboItem15(New DevComponents.Editors.ComboItem())
        Me.SetComboItem16(New DevComponents.Editors.ComboItem())
        Me.SetComboItem17(New DevComponents.Editors.ComboItem())
        Me.SetComboItem18(New DevComponents.Editors.ComboItem())
        Me.SetComboItem19(New DevComponents.Editors.ComboItem())
        Me.SetComboItem20(New DevComponents.Editors.ComboItem())
        Me.SetComboItem21(New DevComponents.Editors.ComboItem())
        Me.SetListItem43(New DevComponents.Editors.ComboItem())
        Me.SetListItem44(New DevComponents.Editors.ComboItem())
        Me.SetListItem45(New DevComponents.Editors.ComboItem())
        Me.SetListItem46(New DevComponents.Editors.ComboItem())
        Me.SetListItem47(New DevComponents.Editors.ComboItem())
        Me.SetListItem48(New DevComponents.Editors.ComboItem())
        Me.SetListItem49(New DevComponents.Editors.ComboItem())
        Me.SetListItem50(New DevComponents.Editors.ComboItem())
        Me.SetListItem51(New DevComponents.Editors.ComboItem())
        Me.SetLabel13(New DevComponents.DotNetBar.LabelX())
        Me.SetComboBox2(New DevComponents.DotNetBar.Controls.ComboBoxEx())
        Me.SetListItem52(New DevComponents.Editors.ComboItem())
        Me.SetListItem53(New DevComponents.Editors.ComboItem())
        Me.SetListItem54(New DevComponents.Editors.ComboItem())
        Me.SetListItem55(New DevComponents.Editors.ComboItem())
        Me.SetListItem56(New DevComponents.Editors.ComboItem())
        Me.SetListItem57(New DevComponents.Editors.ComboItem())
        Me.SetListItem58(New DevComponents.Editors.ComboItem())
        Me.SetListItem59(New DevComponents.Editors.ComboItem())
        Me.SetListItem60(New DevComponents.Editors.ComboItem())
        Me.SetListItem61(New DevComponents.Editors.ComboItem())
        Me.SetListItem62(New DevComponents.Editors.ComboItem())
        Me.SetListItem63(New DevComponents.Editors.ComboItem())
        Me.SetListItem64(New DevComponents.Editors.ComboItem())
        Me.SetListItem65(New DevComponents.Editors.ComboItem())
        Me.SetListItem66(New DevComponents.Editors.ComboItem())
        Me.SetListItem67(New DevComponents.Editors.ComboItem())
        Me.SetListItem68(New DevComponents.Editors.ComboItem())
        Me.SetListItem69(New DevComponents.Editors.ComboItem())
        Me.SetListItem70(New DevComponents.Editors.ComboItem())
        Me.SetListItem71(New DevComponents.Editors.ComboItem())
        Me.SetListItem72(New DevComponents.Editors.ComboItem())
        Me.SetListItem73(New DevComponents.Editors.ComboItem())
        Me.SetListItem74(New DevComponents.Editors.ComboItem())
        Me.SetListItem75(New DevComponents.Editors.ComboItem())
        Me.SetListItem76(New DevComponents.Editors.ComboItem())
        Me.SetListItem77(New DevComponents.Editors.ComboItem())
        Me.SetListItem78(New DevComponents.Editors.ComboItem())
        Me.SetListItem79(New DevComponents.Editors.ComboItem())
        Me.SetListItem80(New DevComponents.Editors.ComboItem())
        Me.SetListItem81(New DevComponents.Editors.ComboItem())
        Me.SetListItem82(New DevComponents.Editors.ComboItem())
        Me.SetListItem83(New DevComponents.Editors.ComboItem())
        Me.SetListItem84(New DevComponents.Editors.ComboItem())
        Me.SetListItem85(New DevComponents.Editors.ComboItem())
        Me.SetListItem86(New DevComponents.Editors.ComboItem())
        Me.SetListItem87(New DevComponents.Editors.ComboItem())
        Me.SetListItem88(New DevComponents.Editors.ComboItem())
        Me.SetListItem89(New DevComponents.Editors.ComboItem())
        Me.SetListItem90(New DevComponents.Editors.ComboItem())
        Me.SetListItem91(New DevComponents.Editors.ComboItem())
        Me.SetListItem92(New DevComponents.Editors.ComboItem())
        Me.SetListItem93(New DevComponents.Editors.ComboItem())
        Me.SetListItem94(New DevComponents.Editors.ComboItem())
        Me.SetListItem95(New DevComponents.Editors.ComboItem())
        Me.SetListItem96(New DevComponents.Editors.ComboItem())
        Me.SetListItem97(New DevComponents.Editors.ComboItem())
        Me.SetListItem98(New DevComponents.Editors.ComboItem())
        Me.SetListItem99(New DevComponents.Editors.ComboItem())
        Me.SetListItem100(New DevComponents.Editors.ComboItem())
        Me.SetListItem101(New DevComponents.Editors.ComboItem())
        Me.SetListItem102(New DevComponents.Editors.ComboItem())
        Me.SetListItem103(New DevComponents.Editors.ComboItem())
        Me.SetListItem104(New DevComponents.Editors.ComboItem())
        Me.SetComboItem1(New DevComponents.Editors.ComboItem())
        Me.SetComboItem2(New DevComponents.Editors.ComboItem())
        Me.SetComboItem3(New DevComponents.Editors.ComboItem())
        Me.SetComboItem4(New DevComponents.Editors.ComboItem())
        Me.SetComboItem5(New DevComponents.Editors.ComboItem())
        Me.SetComboItem62(New DevComponents.Editors.ComboItem())
        Me.SetComboItem72(New DevComponents.Editors.ComboItem())
        Me.SetComboItem82(New DevComponents.Editors.ComboItem())
        Me.SetComboItem92(New DevComponents.Editors.ComboItem())
        Me.SetComboItem102(New DevComponents.Editors.ComboItem())
        Me.SetComboItem112(New DevComponents.Editors.ComboItem())
        Me.SetComboItem122(New DevComponents.Editors.ComboItem())
        Me.SetComboItem132(New DevComponents.Editors.ComboItem())
        Me.SetComboItem142(New DevComponents.Editors.ComboItem())
        Me.SetComboItem152(New DevComponents.Editors.ComboItem())
        Me.SetComboItem162(New DevComponents.Editors.ComboItem())
        Me.SetComboItem172(New DevComponents.Editors.ComboItem())
        Me.SetComboItem182(New DevComponents.Editors.ComboItem())
        Me.SetComboItem192(New DevComponents.Editors.ComboItem())
        Me.SetComboItem202(New DevComponents.Editors.ComboItem())
        Me.SetComboItem212(New DevComponents.Editors.ComboItem())
        Me.SetTwentySecondItem(New DevComponents.Editors.ComboItem())
        Me.SetSecondItem2(New DevComponents.Editors.ComboItem())
        Me.SetThirdItem2(New DevComponents.Editors.ComboItem())
        Me.SetFourthItem(New DevComponents.Editors.ComboItem())
        Me.SetFifthItem(New DevComponents.Editors.ComboItem())
        Me.SetSixthItem(New DevComponents.Editors.ComboItem())
        Me.SetSeventhItem(New DevComponents.Editors.ComboItem())
        Me.SetEighthItem(New DevComponents.Editors.ComboItem())
        Me.SetNinthItem(New DevComponents.Editors.ComboItem())
        Me.SetTenthItem(New DevComponents.Editors.ComboItem())
        Me.SetEleventhItem(New DevComponents.Editors.ComboItem())
        Me.SetTwelfthItem(New DevComponents.Editors.ComboItem())
        Me.SetThirteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetFourteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetFifteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetSixteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetSeventeenthItem(New DevComponents.Editors.ComboItem())
        Me.SetEighteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetNineteenthItem(New DevComponents.Editors.ComboItem())
        Me.SetTwentiethItem(New DevComponents.Editors.ComboItem())
        Me.SetTwentyFirstItem(New DevComponents.Editors.ComboItem())
        Me.set_Item22(New DevComponents.Editors.ComboItem())
        Me.set_Item02(New DevComponents.Editors.ComboItem())
        Me.set_Item03(New DevComponents.Editors.ComboItem())
        Me.set_Item04(New DevComponents.Editors.ComboItem())
        Me.set_Item05(New DevComponents.Editors.ComboItem())
        Me.set_Item06(New DevComponents.Editors.ComboItem())
        Me.set_Item07(New DevComponents.Editors.ComboItem())
        Me.set_Item08(New DevComponents.Editors.ComboItem())
        Me.set_Item09(New DevComponents.Editors.ComboItem())
        Me.set_Item10(New DevComponents.Editors.ComboItem())
        Me.set_Item11(New DevComponents.Editors.ComboItem())
        Me.set_Item12(New DevComponents.Editors.ComboItem())
        Me.set_Item13(New DevComponents.Editors.ComboItem())
        Me.set_Item14(New DevComponents.Editors.ComboItem())
        Me.set_Item15(New DevComponents.Editors.ComboItem())
        Me.set_Item16(New DevComponents.Editors.ComboItem())
        Me.set_Item17(New DevComponents.Editors.ComboItem())
        Me.set_Item18(New DevComponents.Editors.ComboItem())
        Me.set_Item19(New DevComponents.Editors.ComboItem())
        Me.set_Item20(New DevComponents.Editors.ComboItem())
        Me.set_Item21(New DevComponents.Editors.ComboItem())
        Me.SetTwentySecondItem2(New DevComponents.Editors.ComboItem())
        Me.SetSecondItem3(New DevComponents.Editors.ComboItem())
        Me.SetThirdItem3(New DevComponents.Editors.ComboItem())
        Me.SetFourthItem3(New DevComponents.Editors.ComboItem())
        Me.SetFifthItem3(New DevComponents.Editors.ComboItem())
        Me.SetSixthItem2(New DevComponents.Editors.ComboItem())
        Me.SetSeventhItem2(New DevComponents.Editors.ComboItem())
        Me.SetEighthItem2(New DevComponents.Editors.ComboItem())
        Me.SetNinthItem2(New DevComponents.Editors.ComboItem())
        Me.SetTenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetEleventhItem2(New DevComponents.Editors.ComboItem())
        Me.SetTwelfthItem2(New DevComponents.Editors.ComboItem())
        Me.SetThirteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetFourteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetFifteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetSixteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetSeventeenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetEighteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetNineteenthItem2(New DevComponents.Editors.ComboItem())
        Me.SetTwentiethItem2(New DevComponents.Editors.ComboItem())
        Me.SetTwentyFirstItem2(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTwentyTwo(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTwo(New DevComponents.Editors.ComboItem())
        Me.SetComboItemThree(New DevComponents.Editors.ComboItem())
        Me.SetComboItemFour(New DevComponents.Editors.ComboItem())
        Me.SetComboItemFive(New DevComponents.Editors.ComboItem())
        Me.SetComboItemSix(New DevComponents.Editors.ComboItem())
        Me.SetComboItemSeven(New DevComponents.Editors.ComboItem())
        Me.SetComboItemEight(New DevComponents.Editors.ComboItem())
        Me.SetComboItemNine(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemEleven(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTwelve(New DevComponents.Editors.ComboItem())
        Me.SetComboItemThirteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemFourteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemFifteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemSixteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemSeventeen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemEighteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemNineteen(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTwenty(New DevComponents.Editors.ComboItem())
        Me.SetComboItemTwentyOne(New DevComponents.Editors.ComboItem())
        Me.SetTwentySecondComboItem(New DevComponents.Editors.ComboItem())
        Me.SetSecondComboItem(New DevComponents.Editors.ComboItem())
        Me.SetThirdComboItem(New DevComponents.Editors.ComboItem())
        Me.SetFourthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetFifthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetSixthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetSeventhComboItem(New DevComponents.Editors.ComboItem())
        Me.SetEighthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetNinthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetTenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetEleventhComboItem(New DevComponents.Editors.ComboItem())
        Me.SetTwelfthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetThirteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetFourteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetFifteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetSixteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetSeventeenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetEighteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetNineteenthComboItem(New DevComponents.Editors.ComboItem())
        Me.SetTwentiethComboItem(New DevComponents.Editors.ComboItem())
        Me.SetTwentyFirstComboItem(New DevComponents.Editors.ComboItem())
        Me.SetOption22(New DevComponents.Editors.ComboItem())
        Me.SetOption2(New DevComponents.Editors.ComboItem())
        Me.SetOption3(New DevComponents.Editors.ComboItem())
        Me.SetOption4(New DevComponents.Editors.ComboItem())
        Me.SetOption5(New DevComponents.Editors.ComboItem())
        Me.SetOption6(New DevComponents.Editors.ComboItem())
        Me.SetOption7(New DevComponents.Editors.ComboItem())
        Me.SetOption8(New DevComponents.Editors.ComboItem())
        Me.SetOption9(New DevComponents.Editors.ComboItem())
        Me.SetOption10(New DevComponents.Editors.ComboItem())
        Me.SetOption11(New DevComponents.Editors.ComboItem())
        Me.SetOption12(New DevComponents.Editors.ComboItem())
        Me.SetOption13(New DevComponents.Editors.ComboItem())
        Me.SetOption14(New DevComponents.Editors.ComboItem())
        Me.SetOption15(New DevComponents.Editors.ComboItem())
        Me.SetOption16(New DevComponents.Editors.ComboItem())
        Me.SetOption17(New DevComponents.Editors.ComboItem())
        Me.SetOption18(New DevComponents.Editors.ComboItem())
        Me.SetOption19(New DevComponents.Editors.ComboItem())
        Me.SetOption20(New DevComponents.Editors.ComboItem())
        Me.SetOption21(New DevComponents.Editors.ComboItem())
        Me.SetItem21(New DevComponents.Editors.ComboItem())
        Me.SetItem01(New DevComponents.Editors.ComboItem())
        Me.SetItem02(New DevComponents.Editors.ComboItem())
        Me.SetItem03(New DevComponents.Editors.ComboItem())
        Me.SetItem04(New DevComponents.Editors.ComboItem())
        Me.SetItem05(New DevComponents.Editors.ComboItem())
        Me.SetItem06(New DevComponents.Editors.ComboItem())
        Me.SetItem07(New DevComponents.Editors.ComboItem())
        Me.SetItem08(New DevComponents.Editors.ComboItem())
        Me.SetItem09(New DevComponents.Editors.ComboItem())
        Me.SetItem10(New DevComponents.Editors.ComboItem())
        Me.SetItem11(New DevComponents.Editors.ComboItem())
        Me.SetItem12(New DevComponents.Editors.ComboItem())
        Me.SetItem13(New DevComponents.Editors.ComboItem())
        Me.SetItem14(New DevComponents.Editors.ComboItem())
        Me.SetItem15(New DevComponents.Editors.ComboItem())
        Me.SetItem16(New DevComponents.Editors.ComboItem())
        Me.SetItem17(New DevComponents.Editors.ComboItem())
        Me.SetItem18(New DevComponents.Editors.ComboItem())
        Me.SetItem19(New DevComponents.Editors.ComboItem())
        Me.SetItem20(New DevComponents.Editors.ComboItem())
        Me.SetListItem105(New DevComponents.Editors.ComboItem())
        Me.SetListItem274(New DevComponents.Editors.ComboItem())
        Me.SetListItem275(New DevComponents.Editors.ComboItem())
        Me.SetListItem276(New DevComponents.Editors.ComboItem())
        Me.SetListItem277(New DevComponents.Editors.ComboItem())
        Me.SetListItem278(New DevComponents.Editors.ComboItem())
        Me.SetListItem279(New DevComponents.Editors.ComboItem())
        Me.SetListItem280(New DevComponents.Editors.ComboItem())
        Me.SetListItem281(New DevComponents.Editors.ComboItem())
        Me.SetListItem282(New DevComponents.Editors.ComboItem())
        Me.SetListItem283(New DevComponents.Editors.ComboItem())
        Me.SetListItem284(New DevComponents.Editors.ComboItem())
        Me.SetListItem285(New DevComponents.Editors.ComboItem())
        Me.SetListItem286(New DevComponents.Editors.ComboItem())
        Me.SetListItem287(New DevComponents.Editors.ComboItem())
        Me.SetListItem288(New DevComponents.Editors.ComboItem())
        Me.SetListItem289(New DevComponents.Editors.ComboItem())
        Me.SetListItem290(New DevComponents.Editors.ComboItem())
        Me.SetListItem291(New DevComponents.Editors.ComboItem())
        Me.SetLabel14(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox13(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel15(New DevComponents.DotNetBar.LabelX())
        Me.SetTextBox14(New DevComponents.DotNetBar.Controls.TextBoxX())
        Me.SetLabel16(New DevComponents.DotNetBar.LabelX())
        Me.SetComboBox3(New DevComponents.DotNetBar.Controls.ComboBoxEx())
        Me.SetListItem292(New DevComponents.Editors.ComboItem())
        Me.SetListItem293(New DevComponents.Editors.ComboItem())
        Me.SetListItem294(New DevComponents.Editors.ComboItem())
        Me.SetLabel17(New DevComponents.DotNetBar.LabelX())
        Me.SetLabel18(New DevComponents.DotNetBar.LabelX())
        Me.SetCancelButton(New DevComponents.DotNetBar.ButtonX())
        Me.SetOkButton(New DevComponents.DotNetBar.ButtonX())
        Me.GetGroupPanel().SuspendLayout()
        Me.GetTopPanel().SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel
        '
        Me.GetGroupPanel().ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GetGroupPanel().Controls.Add(Me.GetTopPanel())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox1())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel1())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox2())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel2())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox3())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel3())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox4())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel4())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox5())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel5())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox6())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel6())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox7())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel7())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox8())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel8())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox9())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel9())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox10())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel10())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox11())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel11())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox12())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel12())
        Me.GetGroupPanel().Controls.Add(Me.GetComboBox1())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel13())
        Me.GetGroupPanel().Controls.Add(Me.GetComboBox2())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel14())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox13())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel15())
        Me.GetGroupPanel().Controls.Add(Me.GetTextBox14())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel16())
        Me.GetGroupPanel().Controls.Add(Me.GetComboBox3())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel17())
        Me.GetGroupPanel().Controls.Add(Me.GetLabel18())
        Me.GetGroupPanel().DisabledBackColor = System.Drawing.Color.Empty
        Me.GetGroupPanel().Location = New System.Drawing.Point(16, 12)
        Me.GetGroupPanel().Name = ""
        Me.GetGroupPanel().Size = New System.Drawing.Size(468, 746)
        '
        '
        '
        Me.GetGroupPanel().Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GetGroupPanel().Style.BackColorGradientAngle = 90
        Me.GetGroupPanel().Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GetGroupPanel().Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GetGroupPanel().Style.BorderBottomWidth = 1
        Me.GetGroupPanel().Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GetGroupPanel().Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GetGroupPanel().Style.BorderLeftWidth = 1
        Me.GetGroupPanel().Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GetGroupPanel().Style.BorderRightWidth = 1
        Me.GetGroupPanel().Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GetGroupPanel().Style.BorderTopWidth = 1
        Me.GetGroupPanel().Style.CornerDiameter = 4
        Me.GetGroupPanel().Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetGroupPanel().Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GetGroupPanel().Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GetGroupPanel().Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GetGroupPanel().StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GetGroupPanel().StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetGroupPanel().TabIndex = 0
        '
        'TopPanel
        '
        Me.GetTopPanel().CanvasColor = System.Drawing.SystemColors.Control
        Me.GetTopPanel().ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GetTopPanel().Controls.Add(Me.GetPanelButton())
        Me.GetTopPanel().Controls.Add(Me.GetPanelTextBox())
        Me.GetTopPanel().DisabledBackColor = System.Drawing.Color.Empty
        Me.GetTopPanel().Location = New System.Drawing.Point(73, 14)
        Me.GetTopPanel().Name = ""
        Me.GetTopPanel().Size = New System.Drawing.Size(384, 31)
        Me.GetTopPanel().Style.Alignment = System.Drawing.StringAlignment.Center
        Me.GetTopPanel().Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GetTopPanel().Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GetTopPanel().Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.GetTopPanel().Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GetTopPanel().Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GetTopPanel().Style.GradientAngle = 90
        Me.GetTopPanel().TabIndex = 2
        '
        'PanelButton
        '
        Me.GetPanelButton().AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.GetPanelButton().AutoExpandOnClick = True
        Me.GetPanelButton().BackColor = System.Drawing.Color.Transparent
        Me.GetPanelButton().ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.GetPanelButton().FocusCuesEnabled = False
        Me.GetPanelButton().Location = New System.Drawing.Point(359, 3)
        Me.GetPanelButton().Name = ""
        Me.GetPanelButton().Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.GetPanelButton().Size = New System.Drawing.Size(23, 25)
        Me.GetPanelButton().Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GetPanelButton().Symbol = ""
        Me.GetPanelButton().SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.GetPanelButton().SymbolSize = 10.0!
        Me.GetPanelButton().TabIndex = 4
        '
        'PanelTextBox
        '
        Me.GetPanelTextBox().Border.BorderRightWidth = -1
        Me.GetPanelTextBox().Border.Class = ""
        Me.GetPanelTextBox().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetPanelTextBox().Location = New System.Drawing.Point(0, 0)
        Me.GetPanelTextBox().MaxLength = 255
        Me.GetPanelTextBox().MinimumSize = New System.Drawing.Size(0, 31)
        Me.GetPanelTextBox().Name = ""
        Me.GetPanelTextBox().Size = New System.Drawing.Size(358, 31)
        Me.GetPanelTextBox().TabIndex = 3
        '
        'TextBox1
        '
        Me.GetTextBox1().Border.Class = ""
        Me.GetTextBox1().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox1().Location = New System.Drawing.Point(107, 698)
        Me.GetTextBox1().MaxLength = 64
        Me.GetTextBox1().Name = ""
        Me.GetTextBox1().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox1().TabIndex = 38
        '
        'Label1
        '
        Me.GetLabel1().AutoSize = True
        Me.GetLabel1().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel1().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel1().Location = New System.Drawing.Point(8, 703)
        Me.GetLabel1().Name = ""
        Me.GetLabel1().Size = New System.Drawing.Size(73, 21)
        Me.GetLabel1().TabIndex = 37
        Me.GetLabel1().Text = ""
        '
        'TextBox2
        '
        Me.GetTextBox2().Border.Class = ""
        Me.GetTextBox2().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox2().Location = New System.Drawing.Point(107, 658)
        Me.GetTextBox2().MaxLength = 64
        Me.GetTextBox2().Name = ""
        Me.GetTextBox2().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox2().TabIndex = 36
        '
        'Label2
        '
        Me.GetLabel2().AutoSize = True
        Me.GetLabel2().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel2().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel2().Location = New System.Drawing.Point(8, 663)
        Me.GetLabel2().Name = ""
        Me.GetLabel2().Size = New System.Drawing.Size(87, 21)
        Me.GetLabel2().TabIndex = 35
        Me.GetLabel2().Text = ""
        '
        'TextBox3
        '
        Me.GetTextBox3().Border.Class = ""
        Me.GetTextBox3().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox3().Location = New System.Drawing.Point(107, 618)
        Me.GetTextBox3().MaxLength = 64
        Me.GetTextBox3().Name = ""
        Me.GetTextBox3().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox3().TabIndex = 34
        '
        'Label3
        '
        Me.GetLabel3().AutoSize = True
        Me.GetLabel3().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel3().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel3().Location = New System.Drawing.Point(8, 623)
        Me.GetLabel3().Name = ""
        Me.GetLabel3().Size = New System.Drawing.Size(81, 21)
        Me.GetLabel3().TabIndex = 33
        Me.GetLabel3().Text = ""
        '
        'TextBox4
        '
        Me.GetTextBox4().Border.Class = ""
        Me.GetTextBox4().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox4().Location = New System.Drawing.Point(107, 578)
        Me.GetTextBox4().MaxLength = 64
        Me.GetTextBox4().Name = ""
        Me.GetTextBox4().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox4().TabIndex = 32
        '
        'Label4
        '
        Me.GetLabel4().AutoSize = True
        Me.GetLabel4().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel4().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel4().Location = New System.Drawing.Point(8, 583)
        Me.GetLabel4().Name = ""
        Me.GetLabel4().Size = New System.Drawing.Size(67, 21)
        Me.GetLabel4().TabIndex = 31
        Me.GetLabel4().Text = ""
        '
        'TextBox5
        '
        Me.GetTextBox5().Border.Class = ""
        Me.GetTextBox5().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox5().Location = New System.Drawing.Point(107, 538)
        Me.GetTextBox5().MaxLength = 64
        Me.GetTextBox5().Name = ""
        Me.GetTextBox5().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox5().TabIndex = 30
        '
        'Label5
        '
        Me.GetLabel5().AutoSize = True
        Me.GetLabel5().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel5().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel5().Location = New System.Drawing.Point(8, 543)
        Me.GetLabel5().Name = ""
        Me.GetLabel5().Size = New System.Drawing.Size(63, 21)
        Me.GetLabel5().TabIndex = 29
        Me.GetLabel5().Text = ""
        '
        'TextBox6
        '
        Me.GetTextBox6().Border.Class = ""
        Me.GetTextBox6().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox6().Location = New System.Drawing.Point(107, 498)
        Me.GetTextBox6().MaxLength = 64
        Me.GetTextBox6().Name = ""
        Me.GetTextBox6().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox6().TabIndex = 28
        '
        'Label6
        '
        Me.GetLabel6().AutoSize = True
        Me.GetLabel6().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel6().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel6().Location = New System.Drawing.Point(8, 503)
        Me.GetLabel6().Name = ""
        Me.GetLabel6().Size = New System.Drawing.Size(71, 21)
        Me.GetLabel6().TabIndex = 27
        Me.GetLabel6().Text = ""
        '
        'TextBox7
        '
        Me.GetTextBox7().Border.Class = ""
        Me.GetTextBox7().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox7().Location = New System.Drawing.Point(107, 458)
        Me.GetTextBox7().MaxLength = 64
        Me.GetTextBox7().Name = ""
        Me.GetTextBox7().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox7().TabIndex = 26
        '
        'Label7
        '
        Me.GetLabel7().AutoSize = True
        Me.GetLabel7().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel7().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel7().Location = New System.Drawing.Point(8, 463)
        Me.GetLabel7().Name = ""
        Me.GetLabel7().Size = New System.Drawing.Size(29, 21)
        Me.GetLabel7().TabIndex = 25
        Me.GetLabel7().Text = ""
        '
        'TextBox8
        '
        Me.GetTextBox8().Border.Class = ""
        Me.GetTextBox8().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox8().Location = New System.Drawing.Point(107, 418)
        Me.GetTextBox8().MaxLength = 64
        Me.GetTextBox8().Name = ""
        Me.GetTextBox8().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox8().TabIndex = 24
        '
        'Label8
        '
        Me.GetLabel8().AutoSize = True
        Me.GetLabel8().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel8().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel8().Location = New System.Drawing.Point(8, 423)
        Me.GetLabel8().Name = ""
        Me.GetLabel8().Size = New System.Drawing.Size(49, 21)
        Me.GetLabel8().TabIndex = 23
        Me.GetLabel8().Text = ""
        '
        'TextBox9
        '
        Me.GetTextBox9().Border.Class = ""
        Me.GetTextBox9().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox9().Location = New System.Drawing.Point(107, 378)
        Me.GetTextBox9().MaxLength = 64
        Me.GetTextBox9().Name = ""
        Me.GetTextBox9().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox9().TabIndex = 22
        '
        'Label9
        '
        Me.GetLabel9().AutoSize = True
        Me.GetLabel9().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel9().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel9().Location = New System.Drawing.Point(8, 383)
        Me.GetLabel9().Name = ""
        Me.GetLabel9().Size = New System.Drawing.Size(70, 21)
        Me.GetLabel9().TabIndex = 21
        Me.GetLabel9().Text = ""
        '
        'TextBox10
        '
        Me.GetTextBox10().Border.Class = ""
        Me.GetTextBox10().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox10().Location = New System.Drawing.Point(107, 338)
        Me.GetTextBox10().MaxLength = 64
        Me.GetTextBox10().Name = ""
        Me.GetTextBox10().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox10().TabIndex = 20
        '
        'Label10
        '
        Me.GetLabel10().AutoSize = True
        Me.GetLabel10().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel10().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel10().Location = New System.Drawing.Point(8, 343)
        Me.GetLabel10().Name = ""
        Me.GetLabel10().Size = New System.Drawing.Size(74, 21)
        Me.GetLabel10().TabIndex = 19
        Me.GetLabel10().Text = ""
        '
        'TextBox11
        '
        Me.GetTextBox11().Border.Class = ""
        Me.GetTextBox11().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox11().Location = New System.Drawing.Point(107, 298)
        Me.GetTextBox11().MaxLength = 64
        Me.GetTextBox11().Name = ""
        Me.GetTextBox11().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox11().TabIndex = 18
        '
        'Label11
        '
        Me.GetLabel11().AutoSize = True
        Me.GetLabel11().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel11().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel11().Location = New System.Drawing.Point(8, 303)
        Me.GetLabel11().Name = ""
        Me.GetLabel11().Size = New System.Drawing.Size(74, 21)
        Me.GetLabel11().TabIndex = 17
        Me.GetLabel11().Text = ""
        '
        'TextBox12
        '
        Me.GetTextBox12().Border.Class = ""
        Me.GetTextBox12().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox12().Location = New System.Drawing.Point(107, 258)
        Me.GetTextBox12().MaxLength = 64
        Me.GetTextBox12().Name = ""
        Me.GetTextBox12().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox12().TabIndex = 16
        '
        'Label12
        '
        Me.GetLabel12().AutoSize = True
        Me.GetLabel12().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel12().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel12().Location = New System.Drawing.Point(8, 263)
        Me.GetLabel12().Name = ""
        Me.GetLabel12().Size = New System.Drawing.Size(30, 21)
        Me.GetLabel12().TabIndex = 15
        Me.GetLabel12().Text = ""
        '
        'ComboBox1
        '
        Me.GetComboBox1().DisplayMember = ""
        Me.GetComboBox1().DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GetComboBox1().FocusCuesEnabled = False
        Me.GetComboBox1().Items.AddRange(New Object() {Me.GetFirstItem(), Me.GetSecondItem(), Me.GetThirdItem2(), Me.GetFourthItem2(), Me.GetFifthItem3(),
            Me.GetSixthItem3(), Me.GetSeventhItem3(), Me.GetEighthItem3(), Me.GetNinthItem3(), Me.GetTenthItem3(),
            Me.GetEleventhItem3(), Me.GetTwelfthItem3(), Me.GetThirteenthItem3(), Me.GetFourteenthItem3(), Me.GetFifteenthItem3(),
            Me.GetSixteenthItem3(), Me.GetSeventeenthItem3(), Me.GetEighteenthItem3(), Me.GetNineteenthItem3(), Me.GetTwentiethItem3(),
            Me.GetTwentyFirstItem3(), Me.GetComboItem1(), Me.GetComboItem23(), Me.GetComboItem32(), Me.GetComboItem42(),
            Me.GetComboItem5(), Me.GetComboItem6(), Me.GetComboItem7(), Me.GetComboItem8(), Me.GetComboItem9(),
            Me.GetComboItem10(), Me.GetComboItem11(), Me.GetComboItem12(), Me.GetComboItem13(), Me.GetComboItem14(),
            Me.GetComboItem15(), Me.GetComboItem16(), Me.GetComboItem17(), Me.GetComboItem18(), Me.GetComboItem19(),
            Me.GetComboItem20(), Me.GetComboItem21(), Me.GetListItem43(), Me.GetListItem44(), Me.GetListItem45(),
            Me.GetListItem46(), Me.GetListItem47(), Me.GetListItem48(), Me.GetListItem49(), Me.GetListItem50(),
            Me.GetListItem51()})
        Me.GetComboBox1().Location = New System.Drawing.Point(107, 217)
        Me.GetComboBox1().MaxLength = 64
        Me.GetComboBox1().Name = ""
        Me.GetComboBox1().Size = New System.Drawing.Size(349, 27)
        Me.GetComboBox1().TabIndex = 14
        Me.GetFirstItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFirstItem().Text = ""
        Me.GetSecondItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSecondItem().Text = ""
        Me.GetThirdItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirdItem2().Text = ""
        Me.GetFourthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourthItem2().Text = ""
        Me.GetFifthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifthItem3().Text = ""
        Me.GetSixthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixthItem3().Text = ""
        Me.GetSeventhItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventhItem3().Text = ""
        Me.GetEighthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighthItem3().Text = ""
        Me.GetNinthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNinthItem3().Text = ""
        Me.GetTenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTenthItem3().Text = ""
        Me.GetEleventhItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEleventhItem3().Text = ""
        Me.GetTwelfthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwelfthItem3().Text = ""
        Me.GetThirteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirteenthItem3().Text = ""
        Me.GetFourteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourteenthItem3().Text = ""
        Me.GetFifteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifteenthItem3().Text = ""
        Me.GetSixteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixteenthItem3().Text = ""
        Me.GetSeventeenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventeenthItem3().Text = ""
        Me.GetEighteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighteenthItem3().Text = ""
        Me.GetNineteenthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNineteenthItem3().Text = ""
        Me.GetTwentiethItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentiethItem3().Text = ""
        Me.GetTwentyFirstItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentyFirstItem3().Text = ""
        Me.GetComboItem1().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem1().Text = ""
        Me.GetComboItem23().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem23().Text = ""
        Me.GetComboItem32().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem32().Text = ""
        Me.GetComboItem42().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem42().Text = ""
        Me.GetComboItem5().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem5().Text = ""
        Me.GetComboItem6().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem6().Text = ""
        Me.GetComboItem7().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem7().Text = ""
        Me.GetComboItem8().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem8().Text = ""
        Me.GetComboItem9().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem9().Text = ""
        Me.GetComboItem10().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem10().Text = ""
        Me.GetComboItem11().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem11().Text = ""
        Me.GetComboItem12().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem12().Text = ""
        Me.GetComboItem13().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem13().Text = ""
        Me.GetComboItem14().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem14().Text = ""
        Me.GetComboItem15().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem15().Text = ""
        Me.GetComboItem16().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem16().Text = ""
        Me.GetComboItem17().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem17().Text = ""
        Me.GetComboItem18().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem18().Text = ""
        Me.GetComboItem19().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem19().Text = ""
        Me.GetComboItem20().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem20().Text = ""
        Me.GetComboItem21().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem21().Text = ""
        Me.GetListItem43().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem43().Text = ""
        Me.GetListItem44().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem44().Text = ""
        Me.GetListItem45().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem45().Text = ""
        Me.GetListItem46().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem46().Text = ""
        Me.GetListItem47().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem47().Text = ""
        Me.GetListItem48().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem48().Text = ""
        Me.GetListItem49().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem49().Text = ""
        Me.GetListItem50().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem50().Text = ""
        Me.GetListItem51().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem51().Text = ""
        '
        'Label13
        '
        Me.GetLabel13().AutoSize = True
        Me.GetLabel13().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel13().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel13().Location = New System.Drawing.Point(8, 221)
        Me.GetLabel13().Name = ""
        Me.GetLabel13().Size = New System.Drawing.Size(40, 21)
        Me.GetLabel13().TabIndex = 13
        Me.GetLabel13().Text = ""
        '
        'ComboBox2
        '
        Me.GetComboBox2().DisplayMember = ""
        Me.GetComboBox2().DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GetComboBox2().FocusCuesEnabled = False
        Me.GetComboBox2().Items.AddRange(New Object() {Me.GetListItem52(), Me.GetListItem53(), Me.GetListItem54(), Me.GetListItem55(), Me.GetListItem56(),
            Me.GetListItem57(), Me.GetListItem58(), Me.GetListItem59(), Me.GetListItem60(), Me.GetListItem61(),
            Me.GetListItem62(), Me.GetListItem63(), Me.GetListItem64(), Me.GetListItem65(), Me.GetListItem66(),
            Me.GetListItem67(), Me.GetListItem68(), Me.GetListItem69(), Me.GetListItem70(), Me.GetListItem71(),
            Me.GetListItem72(), Me.GetListItem73(), Me.GetListItem74(), Me.GetListItem75(), Me.GetListItem76(),
            Me.GetListItem77(), Me.GetListItem78(), Me.GetListItem79(), Me.GetListItem80(), Me.GetListItem81(),
            Me.GetListItem82(), Me.GetListItem83(), Me.GetListItem84(), Me.GetListItem85(), Me.GetListItem86(),
            Me.GetListItem87(), Me.GetListItem88(), Me.GetListItem89(), Me.GetListItem90(), Me.GetListItem91(),
            Me.GetListItem92(), Me.GetListItem93(), Me.GetListItem94(), Me.GetListItem95(), Me.GetListItem96(),
            Me.GetListItem97(), Me.GetListItem98(), Me.GetListItem99(), Me.GetListItem100(), Me.GetListItem101(),
            Me.GetListItem102(), Me.GetListItem103(), Me.GetListItem104(), Me.GetListItem105(), Me.GetComboItem2(),
            Me.GetComboItem3(), Me.GetComboItem4(), Me.GetComboItem52(), Me.GetComboItem62(), Me.GetComboItem72(),
            Me.GetComboItem82(), Me.GetComboItem92(), Me.GetComboItem102(), Me.GetComboItem112(), Me.GetComboItem122(),
            Me.GetComboItem132(), Me.GetComboItem142(), Me.GetComboItem152(), Me.GetComboItem162(), Me.GetComboItem172(),
            Me.GetComboItem182(), Me.GetComboItem192(), Me.GetComboItem202(), Me.GetComboItem212(), Me.GetComboItem22(),
            Me.GetSecondItem2(), Me.GetThirdItem(), Me.GetFourthItem(), Me.GetFifthItem(), Me.GetSixthItem(),
            Me.GetSeventhItem(), Me.GetEighthItem(), Me.GetNinthItem(), Me.GetTenthItem(), Me.GetEleventhItem(),
            Me.GetTwelfthItem(), Me.GetThirteenthItem(), Me.GetFourteenthItem(), Me.GetFifteenthItem(), Me.GetSixteenthItem(),
            Me.GetSeventeenthItem(), Me.GetEighteenthItem(), Me.GetNineteenthItem(), Me.GetTwentiethItem(), Me.GetTwentyFirstItem(),
            Me.GetTwentySecondItem(), Me.get_Item02(), Me.get_Item03(), Me.get_Item04(), Me.get_Item05(),
            Me.get_Item06(), Me.get_Item07(), Me.get_Item08(), Me.get_Item09(), Me.get_Item10(),
            Me.get_Item11(), Me.get_Item12(), Me.get_Item13(), Me.get_Item14(), Me.get_Item15(),
            Me.get_Item16(), Me.get_Item17(), Me.get_Item18(), Me.get_Item19(), Me.get_Item20(),
            Me.get_Item21(), Me.get_Item22(), Me.GetSecondItem3(), Me.GetThirdItem3(), Me.GetFourthItem3(),
            Me.GetFifthItem2(), Me.GetSixthItem2(), Me.GetSeventhItem2(), Me.GetEighthItem2(), Me.GetNinthItem2(),
            Me.GetTenthItem2(), Me.GetEleventhItem2(), Me.GetTwelfthItem2(), Me.GetThirteenthItem2(), Me.GetFourteenthItem2(),
            Me.GetFifteenthItem2(), Me.GetSixteenthItem2(), Me.GetSeventeenthItem2(), Me.GetEighteenthItem2(), Me.GetNineteenthItem2(),
            Me.GetTwentiethItem2(), Me.GetTwentyFirstItem2(), Me.GetTwentySecondItem2(), Me.GetComboItemTwo(), Me.GetComboItemThree(),
            Me.GetComboItemFour(), Me.GetComboItemFive(), Me.GetComboItemSix(), Me.GetComboItemSeven(), Me.GetComboItemEight(),
            Me.GetComboItemNine(), Me.GetComboItemTen(), Me.GetComboItemEleven(), Me.GetComboItemTwelve(), Me.GetComboItemThirteen(),
            Me.GetComboItemFourteen(), Me.GetComboItemFifteen(), Me.GetComboItemSixteen(), Me.GetComboItemSeventeen(), Me.GetComboItemEighteen(),
            Me.GetComboItemNineteen(), Me.GetComboItemTwenty(), Me.GetComboItemTwentyOne(), Me.GetComboItemTwentyTwo(), Me.GetSecondComboItem(),
            Me.GetThirdComboItem(), Me.GetFourthComboItem(), Me.GetFifthComboItem(), Me.GetSixthComboItem(), Me.GetSeventhComboItem(),
            Me.GetEighthComboItem(), Me.GetNinthComboItem(), Me.GetTenthComboItem(), Me.GetEleventhComboItem(), Me.GetTwelfthComboItem(),
            Me.GetThirteenthComboItem(), Me.GetFourteenthComboItem(), Me.GetFifteenthComboItem(), Me.GetSixteenthComboItem(), Me.GetSeventeenthComboItem(),
            Me.GetEighteenthComboItem(), Me.GetNineteenthComboItem(), Me.GetTwentiethComboItem(), Me.GetTwentyFirstComboItem(), Me.GetTwentySecondComboItem(),
            Me.GetOption2(), Me.GetOption3(), Me.GetOption4(), Me.GetOption5(), Me.GetOption6(),
            Me.GetOption7(), Me.GetOption8(), Me.GetOption9(), Me.GetOption10(), Me.GetOption11(),
            Me.GetOption12(), Me.GetOption13(), Me.GetOption14(), Me.GetOption15(), Me.GetOption16(),
            Me.GetOption17(), Me.GetOption18(), Me.GetOption19(), Me.GetOption20(), Me.GetOption21(),
            Me.GetOption22(), Me.GetItem01(), Me.GetItem02(), Me.GetItem03(), Me.GetItem04(),
            Me.GetItem05(), Me.GetItem06(), Me.GetItem07(), Me.GetItem08(), Me.GetItem09(),
            Me.GetItem10(), Me.GetItem11(), Me.GetItem12(), Me.GetItem13(), Me.GetItem14(),
            Me.GetItem15(), Me.GetItem16(), Me.GetItem17(), Me.GetItem18(), Me.GetItem19(),
            Me.GetItem20(), Me.GetItem21(), Me.GetListItem274(), Me.GetListItem275(), Me.GetListItem276(),
            Me.GetListItem277(), Me.GetListItem278(), Me.GetListItem279(), Me.GetListItem280(), Me.GetListItem281(),
            Me.GetListItem282(), Me.GetListItem283(), Me.GetListItem284(), Me.GetListItem285(), Me.GetListItem286(),
            Me.GetListItem287(), Me.GetListItem288(), Me.GetListItem289(), Me.GetListItem290(), Me.GetListItem291()})
        Me.GetComboBox2().Location = New System.Drawing.Point(107, 175)
        Me.GetComboBox2().MaxLength = 64
        Me.GetComboBox2().Name = ""
        Me.GetComboBox2().Size = New System.Drawing.Size(349, 27)
        Me.GetComboBox2().TabIndex = 12
        Me.GetListItem52().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem52().Text = ""
        Me.GetListItem53().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem53().Text = ""
        Me.GetListItem54().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem54().Text = ""
        Me.GetListItem55().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem55().Text = ""
        Me.GetListItem56().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem56().Text = ""
        Me.GetListItem57().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem57().Text = ""
        Me.GetListItem58().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem58().Text = ""
        Me.GetListItem59().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem59().Text = ""
        Me.GetListItem60().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem60().Text = ""
        Me.GetListItem61().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem61().Text = ""
        Me.GetListItem62().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem62().Text = ""
        Me.GetListItem63().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem63().Text = ""
        Me.GetListItem64().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem64().Text = ""
        Me.GetListItem65().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem65().Text = ""
        Me.GetListItem66().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem66().Text = ""
        Me.GetListItem67().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem67().Text = ""
        Me.GetListItem68().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem68().Text = ""
        Me.GetListItem69().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem69().Text = ""
        Me.GetListItem70().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem70().Text = ""
        Me.GetListItem71().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem71().Text = ""
        Me.GetListItem72().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem72().Text = ""
        Me.GetListItem73().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem73().Text = ""
        Me.GetListItem74().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem74().Text = ""
        Me.GetListItem75().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem75().Text = ""
        Me.GetListItem76().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem76().Text = ""
        Me.GetListItem77().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem77().Text = ""
        Me.GetListItem78().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem78().Text = ""
        Me.GetListItem79().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem79().Text = ""
        Me.GetListItem80().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem80().Text = ""
        Me.GetListItem81().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem81().Text = ""
        Me.GetListItem82().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem82().Text = ""
        Me.GetListItem83().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem83().Text = ""
        Me.GetListItem84().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem84().Text = ""
        Me.GetListItem85().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem85().Text = ""
        Me.GetListItem86().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem86().Text = ""
        Me.GetListItem87().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem87().Text = ""
        Me.GetListItem88().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem88().Text = ""
        Me.GetListItem89().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem89().Text = ""
        Me.GetListItem90().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem90().Text = ""
        Me.GetListItem91().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem91().Text = ""
        Me.GetListItem92().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem92().Text = ""
        Me.GetListItem93().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem93().Text = ""
        Me.GetListItem94().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem94().Text = ""
        Me.GetListItem95().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem95().Text = ""
        Me.GetListItem96().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem96().Text = ""
        Me.GetListItem97().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem97().Text = ""
        Me.GetListItem98().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem98().Text = ""
        Me.GetListItem99().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem99().Text = ""
        Me.GetListItem100().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem100().Text = ""
        Me.GetListItem101().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem101().Text = ""
        Me.GetListItem102().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem102().Text = ""
        Me.GetListItem103().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem103().Text = ""
        Me.GetListItem104().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem104().Text = ""
        Me.GetListItem105().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem105().Text = ""
        Me.GetComboItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem2().Text = ""
        Me.GetComboItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem3().Text = ""
        Me.GetComboItem4().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem4().Text = ""
        Me.GetComboItem52().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem52().Text = ""
        Me.GetComboItem62().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem62().Text = ""
        Me.GetComboItem72().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem72().Text = ""
        Me.GetComboItem82().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem82().Text = ""
        Me.GetComboItem92().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem92().Text = ""
        Me.GetComboItem102().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem102().Text = ""
        Me.GetComboItem112().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem112().Text = ""
        Me.GetComboItem122().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem122().Text = ""
        Me.GetComboItem132().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem132().Text = ""
        Me.GetComboItem142().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem142().Text = ""
        Me.GetComboItem152().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem152().Text = ""
        Me.GetComboItem162().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem162().Text = ""
        Me.GetComboItem172().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem172().Text = ""
        Me.GetComboItem182().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem182().Text = ""
        Me.GetComboItem192().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem192().Text = ""
        Me.GetComboItem202().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem202().Text = ""
        Me.GetComboItem212().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem212().Text = ""
        Me.GetComboItem22().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItem22().Text = ""
        Me.GetSecondItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSecondItem2().Text = ""
        Me.GetThirdItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirdItem().Text = ""
        Me.GetFourthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourthItem().Text = ""
        Me.GetFifthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifthItem().Text = ""
        Me.GetSixthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixthItem().Text = ""
        Me.GetSeventhItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventhItem().Text = ""
        Me.GetEighthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighthItem().Text = ""
        Me.GetNinthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNinthItem().Text = ""
        Me.GetTenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTenthItem().Text = ""
        Me.GetEleventhItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEleventhItem().Text = ""
        Me.GetTwelfthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwelfthItem().Text = ""
        Me.GetThirteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirteenthItem().Text = ""
        Me.GetFourteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourteenthItem().Text = ""
        Me.GetFifteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifteenthItem().Text = ""
        Me.GetSixteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixteenthItem().Text = ""
        Me.GetSeventeenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventeenthItem().Text = ""
        Me.GetEighteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighteenthItem().Text = ""
        Me.GetNineteenthItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNineteenthItem().Text = ""
        Me.GetTwentiethItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentiethItem().Text = ""
        Me.GetTwentyFirstItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentyFirstItem().Text = ""
        Me.GetTwentySecondItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentySecondItem().Text = ""
        Me.get_Item02().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item02().Text = ""
        Me.get_Item03().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item03().Text = ""
        Me.get_Item04().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item04().Text = ""
        Me.get_Item05().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item05().Text = ""
        Me.get_Item06().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item06().Text = ""
        Me.get_Item07().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item07().Text = ""
        Me.get_Item08().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item08().Text = ""
        Me.get_Item09().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item09().Text = ""
        Me.get_Item10().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item10().Text = ""
        Me.get_Item11().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item11().Text = ""
        Me.get_Item12().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item12().Text = ""
        Me.get_Item13().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item13().Text = ""
        Me.get_Item14().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item14().Text = ""
        Me.get_Item15().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item15().Text = ""
        Me.get_Item16().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item16().Text = ""
        Me.get_Item17().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item17().Text = ""
        Me.get_Item18().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item18().Text = ""
        Me.get_Item19().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item19().Text = ""
        Me.get_Item20().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item20().Text = ""
        Me.get_Item21().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item21().Text = ""
        Me.get_Item22().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.get_Item22().Text = ""
        Me.GetSecondItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSecondItem3().Text = ""
        Me.GetThirdItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirdItem3().Text = ""
        Me.GetFourthItem3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourthItem3().Text = ""
        Me.GetFifthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifthItem2().Text = ""
        Me.GetSixthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixthItem2().Text = ""
        Me.GetSeventhItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventhItem2().Text = ""
        Me.GetEighthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighthItem2().Text = ""
        Me.GetNinthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNinthItem2().Text = ""
        Me.GetTenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTenthItem2().Text = ""
        Me.GetEleventhItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEleventhItem2().Text = ""
        Me.GetTwelfthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwelfthItem2().Text = ""
        Me.GetThirteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirteenthItem2().Text = ""
        Me.GetFourteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourteenthItem2().Text = ""
        Me.GetFifteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifteenthItem2().Text = ""
        Me.GetSixteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixteenthItem2().Text = ""
        Me.GetSeventeenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventeenthItem2().Text = ""
        Me.GetEighteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighteenthItem2().Text = ""
        Me.GetNineteenthItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNineteenthItem2().Text = ""
        Me.GetTwentiethItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentiethItem2().Text = ""
        Me.GetTwentyFirstItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentyFirstItem2().Text = ""
        Me.GetTwentySecondItem2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentySecondItem2().Text = ""
        Me.GetComboItemTwo().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTwo().Text = ""
        Me.GetComboItemThree().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemThree().Text = ""
        Me.GetComboItemFour().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemFour().Text = ""
        Me.GetComboItemFive().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemFive().Text = ""
        Me.GetComboItemSix().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemSix().Text = ""
        Me.GetComboItemSeven().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemSeven().Text = ""
        Me.GetComboItemEight().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemEight().Text = ""
        Me.GetComboItemNine().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemNine().Text = ""
        Me.GetComboItemTen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTen().Text = ""
        Me.GetComboItemEleven().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemEleven().Text = ""
        Me.GetComboItemTwelve().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTwelve().Text = ""
        Me.GetComboItemThirteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemThirteen().Text = ""
        Me.GetComboItemFourteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemFourteen().Text = ""
        Me.GetComboItemFifteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemFifteen().Text = ""
        Me.GetComboItemSixteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemSixteen().Text = ""
        Me.GetComboItemSeventeen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemSeventeen().Text = ""
        Me.GetComboItemEighteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemEighteen().Text = ""
        Me.GetComboItemNineteen().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemNineteen().Text = ""
        Me.GetComboItemTwenty().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTwenty().Text = ""
        Me.GetComboItemTwentyOne().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTwentyOne().Text = ""
        Me.GetComboItemTwentyTwo().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetComboItemTwentyTwo().Text = ""
        Me.GetSecondComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSecondComboItem().Text = ""
        Me.GetThirdComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirdComboItem().Text = ""
        Me.GetFourthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourthComboItem().Text = ""
        Me.GetFifthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifthComboItem().Text = ""
        Me.GetSixthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixthComboItem().Text = ""
        Me.GetSeventhComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventhComboItem().Text = ""
        Me.GetEighthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighthComboItem().Text = ""
        Me.GetNinthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNinthComboItem().Text = ""
        Me.GetTenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTenthComboItem().Text = ""
        Me.GetEleventhComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEleventhComboItem().Text = ""
        Me.GetTwelfthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwelfthComboItem().Text = ""
        Me.GetThirteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetThirteenthComboItem().Text = ""
        Me.GetFourteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFourteenthComboItem().Text = ""
        Me.GetFifteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetFifteenthComboItem().Text = ""
        Me.GetSixteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSixteenthComboItem().Text = ""
        Me.GetSeventeenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetSeventeenthComboItem().Text = ""
        Me.GetEighteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetEighteenthComboItem().Text = ""
        Me.GetNineteenthComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetNineteenthComboItem().Text = ""
        Me.GetTwentiethComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentiethComboItem().Text = ""
        Me.GetTwentyFirstComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentyFirstComboItem().Text = ""
        Me.GetTwentySecondComboItem().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetTwentySecondComboItem().Text = ""
        Me.GetOption2().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption2().Text = ""
        Me.GetOption3().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption3().Text = ""
        Me.GetOption4().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption4().Text = ""
        Me.GetOption5().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption5().Text = ""
        Me.GetOption6().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption6().Text = ""
        Me.GetOption7().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption7().Text = ""
        Me.GetOption8().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption8().Text = ""
        Me.GetOption9().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption9().Text = ""
        Me.GetOption10().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption10().Text = ""
        Me.GetOption11().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption11().Text = ""
        Me.GetOption12().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption12().Text = ""
        Me.GetOption13().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption13().Text = ""
        Me.GetOption14().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption14().Text = ""
        Me.GetOption15().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption15().Text = ""
        Me.GetOption16().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption16().Text = ""
        Me.GetOption17().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption17().Text = ""
        Me.GetOption18().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption18().Text = ""
        Me.GetOption19().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption19().Text = ""
        Me.GetOption20().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption20().Text = ""
        Me.GetOption21().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption21().Text = ""
        Me.GetOption22().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetOption22().Text = ""
        Me.GetItem01().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem01().Text = ""
        Me.GetItem02().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem02().Text = ""
        Me.GetItem03().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem03().Text = ""
        Me.GetItem04().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem04().Text = ""
        Me.GetItem05().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem05().Text = ""
        Me.GetItem06().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem06().Text = ""
        Me.GetItem07().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem07().Text = ""
        Me.GetItem08().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem08().Text = ""
        Me.GetItem09().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem09().Text = ""
        Me.GetItem10().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem10().Text = ""
        Me.GetItem11().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem11().Text = ""
        Me.GetItem12().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem12().Text = ""
        Me.GetItem13().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem13().Text = ""
        Me.GetItem14().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem14().Text = ""
        Me.GetItem15().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem15().Text = ""
        Me.GetItem16().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem16().Text = ""
        Me.GetItem17().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem17().Text = ""
        Me.GetItem18().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem18().Text = ""
        Me.GetItem19().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem19().Text = ""
        Me.GetItem20().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem20().Text = ""
        Me.GetItem21().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetItem21().Text = ""
        Me.GetListItem274().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem274().Text = ""
        Me.GetListItem275().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem275().Text = ""
        Me.GetListItem276().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem276().Text = ""
        Me.GetListItem277().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem277().Text = ""
        Me.GetListItem278().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem278().Text = ""
        Me.GetListItem279().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem279().Text = ""
        Me.GetListItem280().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem280().Text = ""
        Me.GetListItem281().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem281().Text = ""
        Me.GetListItem282().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem282().Text = ""
        Me.GetListItem283().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem283().Text = ""
        Me.GetListItem284().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem284().Text = ""
        Me.GetListItem285().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem285().Text = ""
        Me.GetListItem286().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem286().Text = ""
        Me.GetListItem287().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem287().Text = ""
        Me.GetListItem288().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem288().Text = ""
        Me.GetListItem289().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem289().Text = ""
        Me.GetListItem290().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem290().Text = ""
        Me.GetListItem291().Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.GetListItem291().Text = ""
        '
        'Label14
        '
        Me.GetLabel14().AutoSize = True
        Me.GetLabel14().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel14().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel14().Location = New System.Drawing.Point(8, 180)
        Me.GetLabel14().Name = ""
        Me.GetLabel14().Size = New System.Drawing.Size(59, 21)
        Me.GetLabel14().TabIndex = 11
        Me.GetLabel14().Text = ""
        '
        'TextBox13
        '
        Me.GetTextBox13().Border.Class = ""
        Me.GetTextBox13().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox13().Location = New System.Drawing.Point(107, 135)
        Me.GetTextBox13().MaxLength = 64
        Me.GetTextBox13().Name = ""
        Me.GetTextBox13().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox13().TabIndex = 10
        '
        'Label15
        '
        Me.GetLabel15().AutoSize = True
        Me.GetLabel15().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel15().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel15().Location = New System.Drawing.Point(8, 140)
        Me.GetLabel15().Name = ""
        Me.GetLabel15().Size = New System.Drawing.Size(80, 21)
        Me.GetLabel15().TabIndex = 9
        Me.GetLabel15().Text = ""
        '
        'TextBox14
        '
        Me.GetTextBox14().Border.Class = ""
        Me.GetTextBox14().Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetTextBox14().Location = New System.Drawing.Point(107, 95)
        Me.GetTextBox14().MaxLength = 64
        Me.GetTextBox14().Name = ""
        Me.GetTextBox14().Size = New System.Drawing.Size(351, 26)
        Me.GetTextBox14().TabIndex = 8
        '
        'Label16
        '
        Me.GetLabel16().AutoSize = True
        Me.GetLabel16().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel16().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel16().Location = New System.Drawing.Point(8, 100)
        Me.GetLabel16().Name = ""
        Me.GetLabel16().Size = New System.Drawing.Size(81, 21)
        Me.GetLabel16().TabIndex = 7
        Me.GetLabel16().Text = ""
        '
        'ComboBox3
        '
        Me.GetComboBox3().DisplayMember = ""
        Me.GetComboBox3().DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GetComboBox3().FocusCuesEnabled = False
        Me.GetComboBox3().Items.AddRange(New Object() {Me.GetListItem292(), Me.GetListItem293(), Me.GetListItem294()})
        Me.GetComboBox3().Location = New System.Drawing.Point(107, 54)
        Me.GetComboBox3().MaxLength = 16
        Me.GetComboBox3().Name = ""
        Me.GetComboBox3().Size = New System.Drawing.Size(349, 27)
        Me.GetComboBox3().TabIndex = 6
        Me.GetListItem292().Text = ""
        Me.GetListItem293().Text = ""
        Me.GetListItem294().Text = ""
        '
        'Label17
        '
        Me.GetLabel17().AutoSize = True
        Me.GetLabel17().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel17().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel17().Location = New System.Drawing.Point(8, 58)
        Me.GetLabel17().Name = ""
        Me.GetLabel17().Size = New System.Drawing.Size(33, 21)
        Me.GetLabel17().TabIndex = 5
        Me.GetLabel17().Text = ""
        '
        'Label18
        '
        Me.GetLabel18().AutoSize = True
        Me.GetLabel18().BackColor = System.Drawing.Color.Transparent
        Me.GetLabel18().BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GetLabel18().Location = New System.Drawing.Point(8, 18)
        Me.GetLabel18().Name = ""
        Me.GetLabel18().Size = New System.Drawing.Size(43, 21)
        Me.GetLabel18().TabIndex = 1
        Me.GetLabel18().Text = ""
        '
        'CancelButton
        '
        Me.GetCancelButton().AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.GetCancelButton().ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.GetCancelButton().DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.GetCancelButton().FocusCuesEnabled = False
        Me.GetCancelButton().Location = New System.Drawing.Point(255, 768)
        Me.GetCancelButton().Name = ""
        Me.GetCancelButton().Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.GetCancelButton().Size = New System.Drawing.Size(135, 38)
        Me.GetCancelButton().TabIndex = 40
        Me.GetCancelButton().Text = ""
        '
        'OkButton
        '
        Me.GetOkButton().AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.GetOkButton().ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.GetOkButton().FocusCuesEnabled = False
        Me.GetOkButton().Location = New System.Drawing.Point(111, 768)
        Me.GetOkButton().Name = ""
        Me.GetOkButton().Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.GetOkButton().Size = New System.Drawing.Size(135, 38)
        Me.GetOkButton().TabIndex = 39
        Me.GetOkButton().Text = ""
        '
        'ComboItemsForm3
        '
        Me.AcceptButton = Me.GetOkButton()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.GetCancelButton()
        Me.ClientSize = New System.Drawing.Size(501, 815)
        Me.Controls.Add(Me.GetGroupPanel())
        Me.Controls.Add(Me.GetCancelButton())
        Me.Controls.Add(Me.GetOkButton())
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GetGroupPanel().ResumeLayout(False)
        Me.GetGroupPanel().PerformLayout()
        Me.GetTopPanel().ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
