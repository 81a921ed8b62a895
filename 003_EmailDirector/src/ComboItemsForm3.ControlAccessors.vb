Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors

Partial Public Class ComboItemsForm3
    Inherits Office2007Form

    ' The controls InitializeComponent builds: cmdSave_Click reads the fields under these names (by TabIndex, as in ComboItemsForm).
    Private tabBasicEmailInfo As GroupPanel
    Private TopPanel As PanelEx
    Private PanelButton, cmdCancel As ButtonX
    Private txtSrcAcct, txtDestAlias4, txtDestAlias3, txtLastName, txtMiddleName, txtFirstName, txtDest4DispName, txtDestAcct4, txtDest3DispName As TextBoxX
    Private txtDestAcct3, txtDest2DispName, txtDestAcct2, txtDest1DispName, txtDestAcct1, txtSrcDispName As TextBoxX
    Private cboDestAlias2, cboDestAlias1, cboSrcAlias As ComboBoxEx
    Private Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15, Label16 As LabelX
    Private Label17, Label18 As LabelX
    Private WithEvents cmdSave As ButtonX

    ' The list items no other part declares.
    Private SixthItem3, SeventhItem3, EighthItem3, NinthItem3, TenthItem3, EleventhItem3, TwelfthItem3, ThirteenthItem3, FourteenthItem3, FifteenthItem3 As ComboItem
    Private SixteenthItem3, SeventeenthItem3, EighteenthItem3, NineteenthItem3, TwentiethItem3, TwentyFirstItem3, ComboItem23, ComboItem32, ComboItem42 As ComboItem
    Private ComboItem52, ListItem43, ListItem44, ListItem45, ListItem46, ListItem47, ListItem48, ListItem49, ListItem50, ListItem51, ListItem52 As ComboItem
    Private ListItem53, ListItem54, ListItem55, ListItem56, ListItem57, ListItem58, ListItem59, ListItem60, ListItem61, ListItem62, ListItem63, ListItem64 As ComboItem
    Private ListItem65, ListItem66, ListItem67, ListItem68, ListItem69, ListItem70, ListItem71, ListItem72, ListItem73, ListItem74, ListItem75, ListItem76 As ComboItem
    Private ListItem77, ListItem78, ListItem79, ListItem80, ListItem81, ListItem82, ListItem83, ListItem84, ListItem85, ListItem86, ListItem87, ListItem88 As ComboItem
    Private ListItem89, ListItem90, ListItem91, ListItem92, ListItem93, ListItem94, ListItem95, ListItem96, ListItem97, ListItem98, ListItem99, ListItem100 As ComboItem
    Private ListItem101, ListItem102, ListItem103, ListItem104, ComboItem62, ComboItem72, ComboItem82, ComboItem92, ComboItem102, ComboItem112, ComboItem122 As ComboItem
    Private ComboItem132, ComboItem142, ComboItem152, ComboItem162, ComboItem172, ComboItem182, ComboItem192, ComboItem202, ComboItem212, _item222 As ComboItem
    Private TwentySecondItem2, SecondItem3, ThirdItem3, FourthItem3, FifthItem3, TwentySecondComboItem, Option22, ListItem105, ListItem274, ListItem275 As ComboItem
    Private ListItem276, ListItem277, ListItem278, ListItem279, ListItem280, ListItem281, ListItem282, ListItem283, ListItem284, ListItem285, ListItem286 As ComboItem
    Private ListItem287, ListItem288, ListItem289, ListItem290, ListItem291, ListItem292, ListItem293, ListItem294 As ComboItem

    ' The accessors InitializeComponent reaches every control and item through.
    Private Sub SetGroupPanel(ByVal value As GroupPanel)
        tabBasicEmailInfo = value : End Sub
    Private Function GetGroupPanel() As GroupPanel
        Return tabBasicEmailInfo : End Function
    Private Sub SetTopPanel(ByVal value As PanelEx)
        TopPanel = value : End Sub
    Private Function GetTopPanel() As PanelEx
        Return TopPanel : End Function
    Private Sub SetPanelButton(ByVal value As ButtonX)
        PanelButton = value : End Sub
    Private Function GetPanelButton() As ButtonX
        Return PanelButton : End Function
    Private Sub SetPanelTextBox(ByVal value As TextBoxX)
        txtSrcAcct = value : End Sub
    Private Function GetPanelTextBox() As TextBoxX
        Return txtSrcAcct : End Function
    Private Sub SetTextBox1(ByVal value As TextBoxX)
        txtDestAlias4 = value : End Sub
    Private Function GetTextBox1() As TextBoxX
        Return txtDestAlias4 : End Function
    Private Sub SetLabel1(ByVal value As LabelX)
        Label1 = value : End Sub
    Private Function GetLabel1() As LabelX
        Return Label1 : End Function
    Private Sub SetTextBox2(ByVal value As TextBoxX)
        txtDestAlias3 = value : End Sub
    Private Function GetTextBox2() As TextBoxX
        Return txtDestAlias3 : End Function
    Private Sub SetLabel2(ByVal value As LabelX)
        Label2 = value : End Sub
    Private Function GetLabel2() As LabelX
        Return Label2 : End Function
    Private Sub SetTextBox3(ByVal value As TextBoxX)
        txtLastName = value : End Sub
    Private Function GetTextBox3() As TextBoxX
        Return txtLastName : End Function
    Private Sub SetLabel3(ByVal value As LabelX)
        Label3 = value : End Sub
    Private Function GetLabel3() As LabelX
        Return Label3 : End Function
    Private Sub SetTextBox4(ByVal value As TextBoxX)
        txtMiddleName = value : End Sub
    Private Function GetTextBox4() As TextBoxX
        Return txtMiddleName : End Function
    Private Sub SetLabel4(ByVal value As LabelX)
        Label4 = value : End Sub
    Private Function GetLabel4() As LabelX
        Return Label4 : End Function
    Private Sub SetTextBox5(ByVal value As TextBoxX)
        txtFirstName = value : End Sub
    Private Function GetTextBox5() As TextBoxX
        Return txtFirstName : End Function
    Private Sub SetLabel5(ByVal value As LabelX)
        Label5 = value : End Sub
    Private Function GetLabel5() As LabelX
        Return Label5 : End Function
    Private Sub SetTextBox6(ByVal value As TextBoxX)
        txtDest4DispName = value : End Sub
    Private Function GetTextBox6() As TextBoxX
        Return txtDest4DispName : End Function
    Private Sub SetLabel6(ByVal value As LabelX)
        Label6 = value : End Sub
    Private Function GetLabel6() As LabelX
        Return Label6 : End Function
    Private Sub SetTextBox7(ByVal value As TextBoxX)
        txtDestAcct4 = value : End Sub
    Private Function GetTextBox7() As TextBoxX
        Return txtDestAcct4 : End Function
    Private Sub SetLabel7(ByVal value As LabelX)
        Label7 = value : End Sub
    Private Function GetLabel7() As LabelX
        Return Label7 : End Function
    Private Sub SetTextBox8(ByVal value As TextBoxX)
        txtDest3DispName = value : End Sub
    Private Function GetTextBox8() As TextBoxX
        Return txtDest3DispName : End Function
    Private Sub SetLabel8(ByVal value As LabelX)
        Label8 = value : End Sub
    Private Function GetLabel8() As LabelX
        Return Label8 : End Function
    Private Sub SetTextBox9(ByVal value As TextBoxX)
        txtDestAcct3 = value : End Sub
    Private Function GetTextBox9() As TextBoxX
        Return txtDestAcct3 : End Function
    Private Sub SetLabel9(ByVal value As LabelX)
        Label9 = value : End Sub
    Private Function GetLabel9() As LabelX
        Return Label9 : End Function
    Private Sub SetTextBox10(ByVal value As TextBoxX)
        txtDest2DispName = value : End Sub
    Private Function GetTextBox10() As TextBoxX
        Return txtDest2DispName : End Function
    Private Sub SetLabel10(ByVal value As LabelX)
        Label10 = value : End Sub
    Private Function GetLabel10() As LabelX
        Return Label10 : End Function
    Private Sub SetTextBox11(ByVal value As TextBoxX)
        txtDestAcct2 = value : End Sub
    Private Function GetTextBox11() As TextBoxX
        Return txtDestAcct2 : End Function
    Private Sub SetLabel11(ByVal value As LabelX)
        Label11 = value : End Sub
    Private Function GetLabel11() As LabelX
        Return Label11 : End Function
    Private Sub SetTextBox12(ByVal value As TextBoxX)
        txtDest1DispName = value : End Sub
    Private Function GetTextBox12() As TextBoxX
        Return txtDest1DispName : End Function
    Private Sub SetLabel12(ByVal value As LabelX)
        Label12 = value : End Sub
    Private Function GetLabel12() As LabelX
        Return Label12 : End Function
    Private Sub SetComboBox1(ByVal value As ComboBoxEx)
        cboDestAlias2 = value : End Sub
    Private Function GetComboBox1() As ComboBoxEx
        Return cboDestAlias2 : End Function
    Private Sub SetFirstItem(ByVal value As ComboItem)
        FirstItem = value : End Sub
    Private Function GetFirstItem() As ComboItem
        Return FirstItem : End Function
    Private Sub SetSecondItem(ByVal value As ComboItem)
        SecondItem = value : End Sub
    Private Function GetSecondItem() As ComboItem
        Return SecondItem : End Function
    Private Sub SetThirdItem(ByVal value As ComboItem)
        ThirdItem = value : End Sub
    Private Function GetThirdItem() As ComboItem
        Return ThirdItem : End Function
    Private Sub SetFourthItem2(ByVal value As ComboItem)
        _fourthItem2 = value : End Sub
    Private Function GetFourthItem2() As ComboItem
        Return _fourthItem2 : End Function
    Private Sub SetFifthItem2(ByVal value As ComboItem)
        _fifthItem2 = value : End Sub
    Private Function GetFifthItem2() As ComboItem
        Return _fifthItem2 : End Function
    Private Sub SetSixthItem3(ByVal value As ComboItem)
        SixthItem3 = value : End Sub
    Private Function GetSixthItem3() As ComboItem
        Return SixthItem3 : End Function
    Private Sub SetSeventhItem3(ByVal value As ComboItem)
        SeventhItem3 = value : End Sub
    Private Function GetSeventhItem3() As ComboItem
        Return SeventhItem3 : End Function
    Private Sub SetEighthItem3(ByVal value As ComboItem)
        EighthItem3 = value : End Sub
    Private Function GetEighthItem3() As ComboItem
        Return EighthItem3 : End Function
    Private Sub SetNinthItem3(ByVal value As ComboItem)
        NinthItem3 = value : End Sub
    Private Function GetNinthItem3() As ComboItem
        Return NinthItem3 : End Function
    Private Sub SetTenthItem3(ByVal value As ComboItem)
        TenthItem3 = value : End Sub
    Private Function GetTenthItem3() As ComboItem
        Return TenthItem3 : End Function
    Private Sub SetEleventhItem3(ByVal value As ComboItem)
        EleventhItem3 = value : End Sub
    Private Function GetEleventhItem3() As ComboItem
        Return EleventhItem3 : End Function
    Private Sub SetTwelfthItem3(ByVal value As ComboItem)
        TwelfthItem3 = value : End Sub
    Private Function GetTwelfthItem3() As ComboItem
        Return TwelfthItem3 : End Function
    Private Sub SetThirteenthItem3(ByVal value As ComboItem)
        ThirteenthItem3 = value : End Sub
    Private Function GetThirteenthItem3() As ComboItem
        Return ThirteenthItem3 : End Function
    Private Sub SetFourteenthItem3(ByVal value As ComboItem)
        FourteenthItem3 = value : End Sub
    Private Function GetFourteenthItem3() As ComboItem
        Return FourteenthItem3 : End Function
    Private Sub SetFifteenthItem3(ByVal value As ComboItem)
        FifteenthItem3 = value : End Sub
    Private Function GetFifteenthItem3() As ComboItem
        Return FifteenthItem3 : End Function
    Private Sub SetSixteenthItem3(ByVal value As ComboItem)
        SixteenthItem3 = value : End Sub
    Private Function GetSixteenthItem3() As ComboItem
        Return SixteenthItem3 : End Function
    Private Sub SetSeventeenthItem3(ByVal value As ComboItem)
        SeventeenthItem3 = value : End Sub
    Private Function GetSeventeenthItem3() As ComboItem
        Return SeventeenthItem3 : End Function
    Private Sub SetEighteenthItem3(ByVal value As ComboItem)
        EighteenthItem3 = value : End Sub
    Private Function GetEighteenthItem3() As ComboItem
        Return EighteenthItem3 : End Function
    Private Sub SetNineteenthItem3(ByVal value As ComboItem)
        NineteenthItem3 = value : End Sub
    Private Function GetNineteenthItem3() As ComboItem
        Return NineteenthItem3 : End Function
    Private Sub SetTwentiethItem3(ByVal value As ComboItem)
        TwentiethItem3 = value : End Sub
    Private Function GetTwentiethItem3() As ComboItem
        Return TwentiethItem3 : End Function
    Private Sub SetTwentyFirstItem3(ByVal value As ComboItem)
        TwentyFirstItem3 = value : End Sub
    Private Function GetTwentyFirstItem3() As ComboItem
        Return TwentyFirstItem3 : End Function
    Private Sub SetComboItem23(ByVal value As ComboItem)
        ComboItem23 = value : End Sub
    Private Function GetComboItem23() As ComboItem
        Return ComboItem23 : End Function
    Private Sub SetComboItem22(ByVal value As ComboItem)
        ComboItem22 = value : End Sub
    Private Function GetComboItem22() As ComboItem
        Return ComboItem22 : End Function
    Private Sub SetComboItem32(ByVal value As ComboItem)
        ComboItem32 = value : End Sub
    Private Function GetComboItem32() As ComboItem
        Return ComboItem32 : End Function
    Private Sub SetComboItem42(ByVal value As ComboItem)
        ComboItem42 = value : End Sub
    Private Function GetComboItem42() As ComboItem
        Return ComboItem42 : End Function
    Private Sub SetComboItem52(ByVal value As ComboItem)
        ComboItem52 = value : End Sub
    Private Function GetComboItem52() As ComboItem
        Return ComboItem52 : End Function
    Private Sub SetComboItem6(ByVal value As ComboItem)
        ComboItem6 = value : End Sub
    Private Function GetComboItem6() As ComboItem
        Return ComboItem6 : End Function
    Private Sub SetComboItem7(ByVal value As ComboItem)
        ComboItem7 = value : End Sub
    Private Function GetComboItem7() As ComboItem
        Return ComboItem7 : End Function
    Private Sub SetComboItem8(ByVal value As ComboItem)
        ComboItem8 = value : End Sub
    Private Function GetComboItem8() As ComboItem
        Return ComboItem8 : End Function
    Private Sub SetComboItem9(ByVal value As ComboItem)
        ComboItem9 = value : End Sub
    Private Function GetComboItem9() As ComboItem
        Return ComboItem9 : End Function
    Private Sub SetComboItem10(ByVal value As ComboItem)
        ComboItem10 = value : End Sub
    Private Function GetComboItem10() As ComboItem
        Return ComboItem10 : End Function
    Private Sub SetComboItem11(ByVal value As ComboItem)
        ComboItem11 = value : End Sub
    Private Function GetComboItem11() As ComboItem
        Return ComboItem11 : End Function
    Private Sub SetComboItem12(ByVal value As ComboItem)
        ComboItem12 = value : End Sub
    Private Function GetComboItem12() As ComboItem
        Return ComboItem12 : End Function
    Private Sub SetComboItem13(ByVal value As ComboItem)
        ComboItem13 = value : End Sub
    Private Function GetComboItem13() As ComboItem
        Return ComboItem13 : End Function
    Private Sub SetComboItem14(ByVal value As ComboItem)
        ComboItem14 = value : End Sub
    Private Function GetComboItem14() As ComboItem
        Return ComboItem14 : End Function
    Private Sub SetComboItem15(ByVal value As ComboItem)
        ComboItem15 = value : End Sub
    Private Function GetComboItem15() As ComboItem
        Return ComboItem15 : End Function
    Private Sub SetComboItem16(ByVal value As ComboItem)
        ComboItem16 = value : End Sub
    Private Function GetComboItem16() As ComboItem
        Return ComboItem16 : End Function
    Private Sub SetComboItem17(ByVal value As ComboItem)
        ComboItem17 = value : End Sub
    Private Function GetComboItem17() As ComboItem
        Return ComboItem17 : End Function
    Private Sub SetComboItem18(ByVal value As ComboItem)
        ComboItem18 = value : End Sub
    Private Function GetComboItem18() As ComboItem
        Return ComboItem18 : End Function
    Private Sub SetComboItem19(ByVal value As ComboItem)
        ComboItem19 = value : End Sub
    Private Function GetComboItem19() As ComboItem
        Return ComboItem19 : End Function
    Private Sub SetComboItem20(ByVal value As ComboItem)
        ComboItem20 = value : End Sub
    Private Function GetComboItem20() As ComboItem
        Return ComboItem20 : End Function
    Private Sub SetComboItem21(ByVal value As ComboItem)
        ComboItem21 = value : End Sub
    Private Function GetComboItem21() As ComboItem
        Return ComboItem21 : End Function
    Private Sub SetListItem43(ByVal value As ComboItem)
        ListItem43 = value : End Sub
    Private Function GetListItem43() As ComboItem
        Return ListItem43 : End Function
    Private Sub SetListItem44(ByVal value As ComboItem)
        ListItem44 = value : End Sub
    Private Function GetListItem44() As ComboItem
        Return ListItem44 : End Function
    Private Sub SetListItem45(ByVal value As ComboItem)
        ListItem45 = value : End Sub
    Private Function GetListItem45() As ComboItem
        Return ListItem45 : End Function
    Private Sub SetListItem46(ByVal value As ComboItem)
        ListItem46 = value : End Sub
    Private Function GetListItem46() As ComboItem
        Return ListItem46 : End Function
    Private Sub SetListItem47(ByVal value As ComboItem)
        ListItem47 = value : End Sub
    Private Function GetListItem47() As ComboItem
        Return ListItem47 : End Function
    Private Sub SetListItem48(ByVal value As ComboItem)
        ListItem48 = value : End Sub
    Private Function GetListItem48() As ComboItem
        Return ListItem48 : End Function
    Private Sub SetListItem49(ByVal value As ComboItem)
        ListItem49 = value : End Sub
    Private Function GetListItem49() As ComboItem
        Return ListItem49 : End Function
    Private Sub SetListItem50(ByVal value As ComboItem)
        ListItem50 = value : End Sub
    Private Function GetListItem50() As ComboItem
        Return ListItem50 : End Function
    Private Sub SetListItem51(ByVal value As ComboItem)
        ListItem51 = value : End Sub
    Private Function GetListItem51() As ComboItem
        Return ListItem51 : End Function
    Private Sub SetLabel13(ByVal value As LabelX)
        Label13 = value : End Sub
    Private Function GetLabel13() As LabelX
        Return Label13 : End Function
    Private Sub SetComboBox2(ByVal value As ComboBoxEx)
        cboDestAlias1 = value : End Sub
    Private Function GetComboBox2() As ComboBoxEx
        Return cboDestAlias1 : End Function
    Private Sub SetListItem52(ByVal value As ComboItem)
        ListItem52 = value : End Sub
    Private Function GetListItem52() As ComboItem
        Return ListItem52 : End Function
    Private Sub SetListItem53(ByVal value As ComboItem)
        ListItem53 = value : End Sub
    Private Function GetListItem53() As ComboItem
        Return ListItem53 : End Function
    Private Sub SetListItem54(ByVal value As ComboItem)
        ListItem54 = value : End Sub
    Private Function GetListItem54() As ComboItem
        Return ListItem54 : End Function
    Private Sub SetListItem55(ByVal value As ComboItem)
        ListItem55 = value : End Sub
    Private Function GetListItem55() As ComboItem
        Return ListItem55 : End Function
    Private Sub SetListItem56(ByVal value As ComboItem)
        ListItem56 = value : End Sub
    Private Function GetListItem56() As ComboItem
        Return ListItem56 : End Function
    Private Sub SetListItem57(ByVal value As ComboItem)
        ListItem57 = value : End Sub
    Private Function GetListItem57() As ComboItem
        Return ListItem57 : End Function
    Private Sub SetListItem58(ByVal value As ComboItem)
        ListItem58 = value : End Sub
    Private Function GetListItem58() As ComboItem
        Return ListItem58 : End Function
    Private Sub SetListItem59(ByVal value As ComboItem)
        ListItem59 = value : End Sub
    Private Function GetListItem59() As ComboItem
        Return ListItem59 : End Function
    Private Sub SetListItem60(ByVal value As ComboItem)
        ListItem60 = value : End Sub
    Private Function GetListItem60() As ComboItem
        Return ListItem60 : End Function
    Private Sub SetListItem61(ByVal value As ComboItem)
        ListItem61 = value : End Sub
    Private Function GetListItem61() As ComboItem
        Return ListItem61 : End Function
    Private Sub SetListItem62(ByVal value As ComboItem)
        ListItem62 = value : End Sub
    Private Function GetListItem62() As ComboItem
        Return ListItem62 : End Function
    Private Sub SetListItem63(ByVal value As ComboItem)
        ListItem63 = value : End Sub
    Private Function GetListItem63() As ComboItem
        Return ListItem63 : End Function
    Private Sub SetListItem64(ByVal value As ComboItem)
        ListItem64 = value : End Sub
    Private Function GetListItem64() As ComboItem
        Return ListItem64 : End Function
    Private Sub SetListItem65(ByVal value As ComboItem)
        ListItem65 = value : End Sub
    Private Function GetListItem65() As ComboItem
        Return ListItem65 : End Function
    Private Sub SetListItem66(ByVal value As ComboItem)
        ListItem66 = value : End Sub
    Private Function GetListItem66() As ComboItem
        Return ListItem66 : End Function
    Private Sub SetListItem67(ByVal value As ComboItem)
        ListItem67 = value : End Sub
    Private Function GetListItem67() As ComboItem
        Return ListItem67 : End Function
    Private Sub SetListItem68(ByVal value As ComboItem)
        ListItem68 = value : End Sub
    Private Function GetListItem68() As ComboItem
        Return ListItem68 : End Function
    Private Sub SetListItem69(ByVal value As ComboItem)
        ListItem69 = value : End Sub
    Private Function GetListItem69() As ComboItem
        Return ListItem69 : End Function
    Private Sub SetListItem70(ByVal value As ComboItem)
        ListItem70 = value : End Sub
    Private Function GetListItem70() As ComboItem
        Return ListItem70 : End Function
    Private Sub SetListItem71(ByVal value As ComboItem)
        ListItem71 = value : End Sub
    Private Function GetListItem71() As ComboItem
        Return ListItem71 : End Function
    Private Sub SetListItem72(ByVal value As ComboItem)
        ListItem72 = value : End Sub
    Private Function GetListItem72() As ComboItem
        Return ListItem72 : End Function
    Private Sub SetListItem73(ByVal value As ComboItem)
        ListItem73 = value : End Sub
    Private Function GetListItem73() As ComboItem
        Return ListItem73 : End Function
    Private Sub SetListItem74(ByVal value As ComboItem)
        ListItem74 = value : End Sub
    Private Function GetListItem74() As ComboItem
        Return ListItem74 : End Function
    Private Sub SetListItem75(ByVal value As ComboItem)
        ListItem75 = value : End Sub
    Private Function GetListItem75() As ComboItem
        Return ListItem75 : End Function
    Private Sub SetListItem76(ByVal value As ComboItem)
        ListItem76 = value : End Sub
    Private Function GetListItem76() As ComboItem
        Return ListItem76 : End Function
    Private Sub SetListItem77(ByVal value As ComboItem)
        ListItem77 = value : End Sub
    Private Function GetListItem77() As ComboItem
        Return ListItem77 : End Function
    Private Sub SetListItem78(ByVal value As ComboItem)
        ListItem78 = value : End Sub
    Private Function GetListItem78() As ComboItem
        Return ListItem78 : End Function
    Private Sub SetListItem79(ByVal value As ComboItem)
        ListItem79 = value : End Sub
    Private Function GetListItem79() As ComboItem
        Return ListItem79 : End Function
    Private Sub SetListItem80(ByVal value As ComboItem)
        ListItem80 = value : End Sub
    Private Function GetListItem80() As ComboItem
        Return ListItem80 : End Function
    Private Sub SetListItem81(ByVal value As ComboItem)
        ListItem81 = value : End Sub
    Private Function GetListItem81() As ComboItem
        Return ListItem81 : End Function
    Private Sub SetListItem82(ByVal value As ComboItem)
        ListItem82 = value : End Sub
    Private Function GetListItem82() As ComboItem
        Return ListItem82 : End Function
    Private Sub SetListItem83(ByVal value As ComboItem)
        ListItem83 = value : End Sub
    Private Function GetListItem83() As ComboItem
        Return ListItem83 : End Function
    Private Sub SetListItem84(ByVal value As ComboItem)
        ListItem84 = value : End Sub
    Private Function GetListItem84() As ComboItem
        Return ListItem84 : End Function
    Private Sub SetListItem85(ByVal value As ComboItem)
        ListItem85 = value : End Sub
    Private Function GetListItem85() As ComboItem
        Return ListItem85 : End Function
    Private Sub SetListItem86(ByVal value As ComboItem)
        ListItem86 = value : End Sub
    Private Function GetListItem86() As ComboItem
        Return ListItem86 : End Function
    Private Sub SetListItem87(ByVal value As ComboItem)
        ListItem87 = value : End Sub
    Private Function GetListItem87() As ComboItem
        Return ListItem87 : End Function
    Private Sub SetListItem88(ByVal value As ComboItem)
        ListItem88 = value : End Sub
    Private Function GetListItem88() As ComboItem
        Return ListItem88 : End Function
    Private Sub SetListItem89(ByVal value As ComboItem)
        ListItem89 = value : End Sub
    Private Function GetListItem89() As ComboItem
        Return ListItem89 : End Function
    Private Sub SetListItem90(ByVal value As ComboItem)
        ListItem90 = value : End Sub
    Private Function GetListItem90() As ComboItem
        Return ListItem90 : End Function
    Private Sub SetListItem91(ByVal value As ComboItem)
        ListItem91 = value : End Sub
    Private Function GetListItem91() As ComboItem
        Return ListItem91 : End Function
    Private Sub SetListItem92(ByVal value As ComboItem)
        ListItem92 = value : End Sub
    Private Function GetListItem92() As ComboItem
        Return ListItem92 : End Function
    Private Sub SetListItem93(ByVal value As ComboItem)
        ListItem93 = value : End Sub
    Private Function GetListItem93() As ComboItem
        Return ListItem93 : End Function
    Private Sub SetListItem94(ByVal value As ComboItem)
        ListItem94 = value : End Sub
    Private Function GetListItem94() As ComboItem
        Return ListItem94 : End Function
    Private Sub SetListItem95(ByVal value As ComboItem)
        ListItem95 = value : End Sub
    Private Function GetListItem95() As ComboItem
        Return ListItem95 : End Function
    Private Sub SetListItem96(ByVal value As ComboItem)
        ListItem96 = value : End Sub
    Private Function GetListItem96() As ComboItem
        Return ListItem96 : End Function
    Private Sub SetListItem97(ByVal value As ComboItem)
        ListItem97 = value : End Sub
    Private Function GetListItem97() As ComboItem
        Return ListItem97 : End Function
    Private Sub SetListItem98(ByVal value As ComboItem)
        ListItem98 = value : End Sub
    Private Function GetListItem98() As ComboItem
        Return ListItem98 : End Function
    Private Sub SetListItem99(ByVal value As ComboItem)
        ListItem99 = value : End Sub
    Private Function GetListItem99() As ComboItem
        Return ListItem99 : End Function
    Private Sub SetListItem100(ByVal value As ComboItem)
        ListItem100 = value : End Sub
    Private Function GetListItem100() As ComboItem
        Return ListItem100 : End Function
    Private Sub SetListItem101(ByVal value As ComboItem)
        ListItem101 = value : End Sub
    Private Function GetListItem101() As ComboItem
        Return ListItem101 : End Function
    Private Sub SetListItem102(ByVal value As ComboItem)
        ListItem102 = value : End Sub
    Private Function GetListItem102() As ComboItem
        Return ListItem102 : End Function
    Private Sub SetListItem103(ByVal value As ComboItem)
        ListItem103 = value : End Sub
    Private Function GetListItem103() As ComboItem
        Return ListItem103 : End Function
    Private Sub SetListItem104(ByVal value As ComboItem)
        ListItem104 = value : End Sub
    Private Function GetListItem104() As ComboItem
        Return ListItem104 : End Function
    Private Sub SetComboItem1(ByVal value As ComboItem)
        ComboItem1 = value : End Sub
    Private Function GetComboItem1() As ComboItem
        Return ComboItem1 : End Function
    Private Sub SetComboItem2(ByVal value As ComboItem)
        ComboItem2 = value : End Sub
    Private Function GetComboItem2() As ComboItem
        Return ComboItem2 : End Function
    Private Sub SetComboItem3(ByVal value As ComboItem)
        ComboItem3 = value : End Sub
    Private Function GetComboItem3() As ComboItem
        Return ComboItem3 : End Function
    Private Sub SetComboItem4(ByVal value As ComboItem)
        ComboItem4 = value : End Sub
    Private Function GetComboItem4() As ComboItem
        Return ComboItem4 : End Function
    Private Sub SetComboItem5(ByVal value As ComboItem)
        ComboItem5 = value : End Sub
    Private Function GetComboItem5() As ComboItem
        Return ComboItem5 : End Function
    Private Sub SetComboItem62(ByVal value As ComboItem)
        ComboItem62 = value : End Sub
    Private Function GetComboItem62() As ComboItem
        Return ComboItem62 : End Function
    Private Sub SetComboItem72(ByVal value As ComboItem)
        ComboItem72 = value : End Sub
    Private Function GetComboItem72() As ComboItem
        Return ComboItem72 : End Function
    Private Sub SetComboItem82(ByVal value As ComboItem)
        ComboItem82 = value : End Sub
    Private Function GetComboItem82() As ComboItem
        Return ComboItem82 : End Function
    Private Sub SetComboItem92(ByVal value As ComboItem)
        ComboItem92 = value : End Sub
    Private Function GetComboItem92() As ComboItem
        Return ComboItem92 : End Function
    Private Sub SetComboItem102(ByVal value As ComboItem)
        ComboItem102 = value : End Sub
    Private Function GetComboItem102() As ComboItem
        Return ComboItem102 : End Function
    Private Sub SetComboItem112(ByVal value As ComboItem)
        ComboItem112 = value : End Sub
    Private Function GetComboItem112() As ComboItem
        Return ComboItem112 : End Function
    Private Sub SetComboItem122(ByVal value As ComboItem)
        ComboItem122 = value : End Sub
    Private Function GetComboItem122() As ComboItem
        Return ComboItem122 : End Function
    Private Sub SetComboItem132(ByVal value As ComboItem)
        ComboItem132 = value : End Sub
    Private Function GetComboItem132() As ComboItem
        Return ComboItem132 : End Function
    Private Sub SetComboItem142(ByVal value As ComboItem)
        ComboItem142 = value : End Sub
    Private Function GetComboItem142() As ComboItem
        Return ComboItem142 : End Function
    Private Sub SetComboItem152(ByVal value As ComboItem)
        ComboItem152 = value : End Sub
    Private Function GetComboItem152() As ComboItem
        Return ComboItem152 : End Function
    Private Sub SetComboItem162(ByVal value As ComboItem)
        ComboItem162 = value : End Sub
    Private Function GetComboItem162() As ComboItem
        Return ComboItem162 : End Function
    Private Sub SetComboItem172(ByVal value As ComboItem)
        ComboItem172 = value : End Sub
    Private Function GetComboItem172() As ComboItem
        Return ComboItem172 : End Function
    Private Sub SetComboItem182(ByVal value As ComboItem)
        ComboItem182 = value : End Sub
    Private Function GetComboItem182() As ComboItem
        Return ComboItem182 : End Function
    Private Sub SetComboItem192(ByVal value As ComboItem)
        ComboItem192 = value : End Sub
    Private Function GetComboItem192() As ComboItem
        Return ComboItem192 : End Function
    Private Sub SetComboItem202(ByVal value As ComboItem)
        ComboItem202 = value : End Sub
    Private Function GetComboItem202() As ComboItem
        Return ComboItem202 : End Function
    Private Sub SetComboItem212(ByVal value As ComboItem)
        ComboItem212 = value : End Sub
    Private Function GetComboItem212() As ComboItem
        Return ComboItem212 : End Function
    Private Sub SetTwentySecondItem(ByVal value As ComboItem)
        TwentySecondItem = value : End Sub
    Private Function GetTwentySecondItem() As ComboItem
        Return TwentySecondItem : End Function
    Private Sub SetSecondItem2(ByVal value As ComboItem)
        _secondItem2 = value : End Sub
    Private Function GetSecondItem2() As ComboItem
        Return _secondItem2 : End Function
    Private Sub SetThirdItem2(ByVal value As ComboItem)
        _thirdItem2 = value : End Sub
    Private Function GetThirdItem2() As ComboItem
        Return _thirdItem2 : End Function
    Private Sub SetFourthItem(ByVal value As ComboItem)
        FourthItem = value : End Sub
    Private Function GetFourthItem() As ComboItem
        Return FourthItem : End Function
    Private Sub SetFifthItem(ByVal value As ComboItem)
        FifthItem = value : End Sub
    Private Function GetFifthItem() As ComboItem
        Return FifthItem : End Function
    Private Sub SetSixthItem(ByVal value As ComboItem)
        SixthItem = value : End Sub
    Private Function GetSixthItem() As ComboItem
        Return SixthItem : End Function
    Private Sub SetSeventhItem(ByVal value As ComboItem)
        SeventhItem = value : End Sub
    Private Function GetSeventhItem() As ComboItem
        Return SeventhItem : End Function
    Private Sub SetEighthItem(ByVal value As ComboItem)
        EighthItem = value : End Sub
    Private Function GetEighthItem() As ComboItem
        Return EighthItem : End Function
    Private Sub SetNinthItem(ByVal value As ComboItem)
        NinthItem = value : End Sub
    Private Function GetNinthItem() As ComboItem
        Return NinthItem : End Function
    Private Sub SetTenthItem(ByVal value As ComboItem)
        TenthItem = value : End Sub
    Private Function GetTenthItem() As ComboItem
        Return TenthItem : End Function
    Private Sub SetEleventhItem(ByVal value As ComboItem)
        EleventhItem = value : End Sub
    Private Function GetEleventhItem() As ComboItem
        Return EleventhItem : End Function
    Private Sub SetTwelfthItem(ByVal value As ComboItem)
        TwelfthItem = value : End Sub
    Private Function GetTwelfthItem() As ComboItem
        Return TwelfthItem : End Function
    Private Sub SetThirteenthItem(ByVal value As ComboItem)
        ThirteenthItem = value : End Sub
    Private Function GetThirteenthItem() As ComboItem
        Return ThirteenthItem : End Function
    Private Sub SetFourteenthItem(ByVal value As ComboItem)
        FourteenthItem = value : End Sub
    Private Function GetFourteenthItem() As ComboItem
        Return FourteenthItem : End Function
    Private Sub SetFifteenthItem(ByVal value As ComboItem)
        FifteenthItem = value : End Sub
    Private Function GetFifteenthItem() As ComboItem
        Return FifteenthItem : End Function
    Private Sub SetSixteenthItem(ByVal value As ComboItem)
        SixteenthItem = value : End Sub
    Private Function GetSixteenthItem() As ComboItem
        Return SixteenthItem : End Function
    Private Sub SetSeventeenthItem(ByVal value As ComboItem)
        SeventeenthItem = value : End Sub
    Private Function GetSeventeenthItem() As ComboItem
        Return SeventeenthItem : End Function
    Private Sub SetEighteenthItem(ByVal value As ComboItem)
        EighteenthItem = value : End Sub
    Private Function GetEighteenthItem() As ComboItem
        Return EighteenthItem : End Function
    Private Sub SetNineteenthItem(ByVal value As ComboItem)
        NineteenthItem = value : End Sub
    Private Function GetNineteenthItem() As ComboItem
        Return NineteenthItem : End Function
    Private Sub SetTwentiethItem(ByVal value As ComboItem)
        TwentiethItem = value : End Sub
    Private Function GetTwentiethItem() As ComboItem
        Return TwentiethItem : End Function
    Private Sub SetTwentyFirstItem(ByVal value As ComboItem)
        TwentyFirstItem = value : End Sub
    Private Function GetTwentyFirstItem() As ComboItem
        Return TwentyFirstItem : End Function
    Private Sub set_Item22(ByVal value As ComboItem)
        _item222 = value : End Sub
    Private Function get_Item22() As ComboItem
        Return _item222 : End Function
    Private Sub set_Item02(ByVal value As ComboItem)
        _item022 = value : End Sub
    Private Function get_Item02() As ComboItem
        Return _item022 : End Function
    Private Sub set_Item03(ByVal value As ComboItem)
        _item032 = value : End Sub
    Private Function get_Item03() As ComboItem
        Return _item032 : End Function
    Private Sub set_Item04(ByVal value As ComboItem)
        _item042 = value : End Sub
    Private Function get_Item04() As ComboItem
        Return _item042 : End Function
    Private Sub set_Item05(ByVal value As ComboItem)
        _item052 = value : End Sub
    Private Function get_Item05() As ComboItem
        Return _item052 : End Function
    Private Sub set_Item06(ByVal value As ComboItem)
        _item062 = value : End Sub
    Private Function get_Item06() As ComboItem
        Return _item062 : End Function
    Private Sub set_Item07(ByVal value As ComboItem)
        _item072 = value : End Sub
    Private Function get_Item07() As ComboItem
        Return _item072 : End Function
    Private Sub set_Item08(ByVal value As ComboItem)
        _item082 = value : End Sub
    Private Function get_Item08() As ComboItem
        Return _item082 : End Function
    Private Sub set_Item09(ByVal value As ComboItem)
        _item092 = value : End Sub
    Private Function get_Item09() As ComboItem
        Return _item092 : End Function
    Private Sub set_Item10(ByVal value As ComboItem)
        _item102 = value : End Sub
    Private Function get_Item10() As ComboItem
        Return _item102 : End Function
    Private Sub set_Item11(ByVal value As ComboItem)
        _item112 = value : End Sub
    Private Function get_Item11() As ComboItem
        Return _item112 : End Function
    Private Sub set_Item12(ByVal value As ComboItem)
        _item122 = value : End Sub
    Private Function get_Item12() As ComboItem
        Return _item122 : End Function
    Private Sub set_Item13(ByVal value As ComboItem)
        _item132 = value : End Sub
    Private Function get_Item13() As ComboItem
        Return _item132 : End Function
    Private Sub set_Item14(ByVal value As ComboItem)
        _item142 = value : End Sub
    Private Function get_Item14() As ComboItem
        Return _item142 : End Function
    Private Sub set_Item15(ByVal value As ComboItem)
        _item152 = value : End Sub
    Private Function get_Item15() As ComboItem
        Return _item152 : End Function
    Private Sub set_Item16(ByVal value As ComboItem)
        _item162 = value : End Sub
    Private Function get_Item16() As ComboItem
        Return _item162 : End Function
    Private Sub set_Item17(ByVal value As ComboItem)
        _item172 = value : End Sub
    Private Function get_Item17() As ComboItem
        Return _item172 : End Function
    Private Sub set_Item18(ByVal value As ComboItem)
        _item182 = value : End Sub
    Private Function get_Item18() As ComboItem
        Return _item182 : End Function
    Private Sub set_Item19(ByVal value As ComboItem)
        _item192 = value : End Sub
    Private Function get_Item19() As ComboItem
        Return _item192 : End Function
    Private Sub set_Item20(ByVal value As ComboItem)
        _item202 = value : End Sub
    Private Function get_Item20() As ComboItem
        Return _item202 : End Function
    Private Sub set_Item21(ByVal value As ComboItem)
        _item212 = value : End Sub
    Private Function get_Item21() As ComboItem
        Return _item212 : End Function
    Private Sub SetTwentySecondItem2(ByVal value As ComboItem)
        TwentySecondItem2 = value : End Sub
    Private Function GetTwentySecondItem2() As ComboItem
        Return TwentySecondItem2 : End Function
    Private Sub SetSecondItem3(ByVal value As ComboItem)
        SecondItem3 = value : End Sub
    Private Function GetSecondItem3() As ComboItem
        Return SecondItem3 : End Function
    Private Sub SetThirdItem3(ByVal value As ComboItem)
        ThirdItem3 = value : End Sub
    Private Function GetThirdItem3() As ComboItem
        Return ThirdItem3 : End Function
    Private Sub SetFourthItem3(ByVal value As ComboItem)
        FourthItem3 = value : End Sub
    Private Function GetFourthItem3() As ComboItem
        Return FourthItem3 : End Function
    Private Sub SetFifthItem3(ByVal value As ComboItem)
        FifthItem3 = value : End Sub
    Private Function GetFifthItem3() As ComboItem
        Return FifthItem3 : End Function
    Private Sub SetSixthItem2(ByVal value As ComboItem)
        _sixthItem2 = value : End Sub
    Private Function GetSixthItem2() As ComboItem
        Return _sixthItem2 : End Function
    Private Sub SetSeventhItem2(ByVal value As ComboItem)
        _seventhItem2 = value : End Sub
    Private Function GetSeventhItem2() As ComboItem
        Return _seventhItem2 : End Function
    Private Sub SetEighthItem2(ByVal value As ComboItem)
        _eighthItem2 = value : End Sub
    Private Function GetEighthItem2() As ComboItem
        Return _eighthItem2 : End Function
    Private Sub SetNinthItem2(ByVal value As ComboItem)
        _ninthItem2 = value : End Sub
    Private Function GetNinthItem2() As ComboItem
        Return _ninthItem2 : End Function
    Private Sub SetTenthItem2(ByVal value As ComboItem)
        _tenthItem2 = value : End Sub
    Private Function GetTenthItem2() As ComboItem
        Return _tenthItem2 : End Function
    Private Sub SetEleventhItem2(ByVal value As ComboItem)
        _eleventhItem2 = value : End Sub
    Private Function GetEleventhItem2() As ComboItem
        Return _eleventhItem2 : End Function
    Private Sub SetTwelfthItem2(ByVal value As ComboItem)
        _twelfthItem2 = value : End Sub
    Private Function GetTwelfthItem2() As ComboItem
        Return _twelfthItem2 : End Function
    Private Sub SetThirteenthItem2(ByVal value As ComboItem)
        _thirteenthItem2 = value : End Sub
    Private Function GetThirteenthItem2() As ComboItem
        Return _thirteenthItem2 : End Function
    Private Sub SetFourteenthItem2(ByVal value As ComboItem)
        _fourteenthItem2 = value : End Sub
    Private Function GetFourteenthItem2() As ComboItem
        Return _fourteenthItem2 : End Function
    Private Sub SetFifteenthItem2(ByVal value As ComboItem)
        _fifteenthItem2 = value : End Sub
    Private Function GetFifteenthItem2() As ComboItem
        Return _fifteenthItem2 : End Function
    Private Sub SetSixteenthItem2(ByVal value As ComboItem)
        _sixteenthItem2 = value : End Sub
    Private Function GetSixteenthItem2() As ComboItem
        Return _sixteenthItem2 : End Function
    Private Sub SetSeventeenthItem2(ByVal value As ComboItem)
        _seventeenthItem2 = value : End Sub
    Private Function GetSeventeenthItem2() As ComboItem
        Return _seventeenthItem2 : End Function
    Private Sub SetEighteenthItem2(ByVal value As ComboItem)
        _eighteenthItem2 = value : End Sub
    Private Function GetEighteenthItem2() As ComboItem
        Return _eighteenthItem2 : End Function
    Private Sub SetNineteenthItem2(ByVal value As ComboItem)
        _nineteenthItem2 = value : End Sub
    Private Function GetNineteenthItem2() As ComboItem
        Return _nineteenthItem2 : End Function
    Private Sub SetTwentiethItem2(ByVal value As ComboItem)
        _twentiethItem2 = value : End Sub
    Private Function GetTwentiethItem2() As ComboItem
        Return _twentiethItem2 : End Function
    Private Sub SetTwentyFirstItem2(ByVal value As ComboItem)
        _twentyFirstItem2 = value : End Sub
    Private Function GetTwentyFirstItem2() As ComboItem
        Return _twentyFirstItem2 : End Function
    Private Sub SetComboItemTwentyTwo(ByVal value As ComboItem)
        _comboItemTwentyTwo = value : End Sub
    Private Function GetComboItemTwentyTwo() As ComboItem
        Return _comboItemTwentyTwo : End Function
    Private Sub SetComboItemTwo(ByVal value As ComboItem)
        _comboItemTwo = value : End Sub
    Private Function GetComboItemTwo() As ComboItem
        Return _comboItemTwo : End Function
    Private Sub SetComboItemThree(ByVal value As ComboItem)
        _comboItemThree = value : End Sub
    Private Function GetComboItemThree() As ComboItem
        Return _comboItemThree : End Function
    Private Sub SetComboItemFour(ByVal value As ComboItem)
        _comboItemFour = value : End Sub
    Private Function GetComboItemFour() As ComboItem
        Return _comboItemFour : End Function
    Private Sub SetComboItemFive(ByVal value As ComboItem)
        _comboItemFive = value : End Sub
    Private Function GetComboItemFive() As ComboItem
        Return _comboItemFive : End Function
    Private Sub SetComboItemSix(ByVal value As ComboItem)
        _comboItemSix = value : End Sub
    Private Function GetComboItemSix() As ComboItem
        Return _comboItemSix : End Function
    Private Sub SetComboItemSeven(ByVal value As ComboItem)
        _comboItemSeven = value : End Sub
    Private Function GetComboItemSeven() As ComboItem
        Return _comboItemSeven : End Function
    Private Sub SetComboItemEight(ByVal value As ComboItem)
        _comboItemEight = value : End Sub
    Private Function GetComboItemEight() As ComboItem
        Return _comboItemEight : End Function
    Private Sub SetComboItemNine(ByVal value As ComboItem)
        _comboItemNine = value : End Sub
    Private Function GetComboItemNine() As ComboItem
        Return _comboItemNine : End Function
    Private Sub SetComboItemTen(ByVal value As ComboItem)
        _comboItemTen = value : End Sub
    Private Function GetComboItemTen() As ComboItem
        Return _comboItemTen : End Function
    Private Sub SetComboItemEleven(ByVal value As ComboItem)
        _comboItemEleven = value : End Sub
    Private Function GetComboItemEleven() As ComboItem
        Return _comboItemEleven : End Function
    Private Sub SetComboItemTwelve(ByVal value As ComboItem)
        _comboItemTwelve = value : End Sub
    Private Function GetComboItemTwelve() As ComboItem
        Return _comboItemTwelve : End Function
    Private Sub SetComboItemThirteen(ByVal value As ComboItem)
        _comboItemThirteen = value : End Sub
    Private Function GetComboItemThirteen() As ComboItem
        Return _comboItemThirteen : End Function
    Private Sub SetComboItemFourteen(ByVal value As ComboItem)
        _comboItemFourteen = value : End Sub
    Private Function GetComboItemFourteen() As ComboItem
        Return _comboItemFourteen : End Function
    Private Sub SetComboItemFifteen(ByVal value As ComboItem)
        _comboItemFifteen = value : End Sub
    Private Function GetComboItemFifteen() As ComboItem
        Return _comboItemFifteen : End Function
    Private Sub SetComboItemSixteen(ByVal value As ComboItem)
        _comboItemSixteen = value : End Sub
    Private Function GetComboItemSixteen() As ComboItem
        Return _comboItemSixteen : End Function
    Private Sub SetComboItemSeventeen(ByVal value As ComboItem)
        _comboItemSeventeen = value : End Sub
    Private Function GetComboItemSeventeen() As ComboItem
        Return _comboItemSeventeen : End Function
    Private Sub SetComboItemEighteen(ByVal value As ComboItem)
        _comboItemEighteen = value : End Sub
    Private Function GetComboItemEighteen() As ComboItem
        Return _comboItemEighteen : End Function
    Private Sub SetComboItemNineteen(ByVal value As ComboItem)
        _comboItemNineteen = value : End Sub
    Private Function GetComboItemNineteen() As ComboItem
        Return _comboItemNineteen : End Function
    Private Sub SetComboItemTwenty(ByVal value As ComboItem)
        _comboItemTwenty = value : End Sub
    Private Function GetComboItemTwenty() As ComboItem
        Return _comboItemTwenty : End Function
    Private Sub SetComboItemTwentyOne(ByVal value As ComboItem)
        _comboItemTwentyOne = value : End Sub
    Private Function GetComboItemTwentyOne() As ComboItem
        Return _comboItemTwentyOne : End Function
    Private Sub SetTwentySecondComboItem(ByVal value As ComboItem)
        TwentySecondComboItem = value : End Sub
    Private Function GetTwentySecondComboItem() As ComboItem
        Return TwentySecondComboItem : End Function
    Private Sub SetSecondComboItem(ByVal value As ComboItem)
        _secondComboItem = value : End Sub
    Private Function GetSecondComboItem() As ComboItem
        Return _secondComboItem : End Function
    Private Sub SetThirdComboItem(ByVal value As ComboItem)
        _thirdComboItem = value : End Sub
    Private Function GetThirdComboItem() As ComboItem
        Return _thirdComboItem : End Function
    Private Sub SetFourthComboItem(ByVal value As ComboItem)
        _fourthComboItem = value : End Sub
    Private Function GetFourthComboItem() As ComboItem
        Return _fourthComboItem : End Function
    Private Sub SetFifthComboItem(ByVal value As ComboItem)
        _fifthComboItem = value : End Sub
    Private Function GetFifthComboItem() As ComboItem
        Return _fifthComboItem : End Function
    Private Sub SetSixthComboItem(ByVal value As ComboItem)
        _sixthComboItem = value : End Sub
    Private Function GetSixthComboItem() As ComboItem
        Return _sixthComboItem : End Function
    Private Sub SetSeventhComboItem(ByVal value As ComboItem)
        _seventhComboItem = value : End Sub
    Private Function GetSeventhComboItem() As ComboItem
        Return _seventhComboItem : End Function
    Private Sub SetEighthComboItem(ByVal value As ComboItem)
        _eighthComboItem = value : End Sub
    Private Function GetEighthComboItem() As ComboItem
        Return _eighthComboItem : End Function
    Private Sub SetNinthComboItem(ByVal value As ComboItem)
        _ninthComboItem = value : End Sub
    Private Function GetNinthComboItem() As ComboItem
        Return _ninthComboItem : End Function
    Private Sub SetTenthComboItem(ByVal value As ComboItem)
        _tenthComboItem = value : End Sub
    Private Function GetTenthComboItem() As ComboItem
        Return _tenthComboItem : End Function
    Private Sub SetEleventhComboItem(ByVal value As ComboItem)
        _eleventhComboItem = value : End Sub
    Private Function GetEleventhComboItem() As ComboItem
        Return _eleventhComboItem : End Function
    Private Sub SetTwelfthComboItem(ByVal value As ComboItem)
        _twelfthComboItem = value : End Sub
    Private Function GetTwelfthComboItem() As ComboItem
        Return _twelfthComboItem : End Function
    Private Sub SetThirteenthComboItem(ByVal value As ComboItem)
        _thirteenthComboItem = value : End Sub
    Private Function GetThirteenthComboItem() As ComboItem
        Return _thirteenthComboItem : End Function
    Private Sub SetFourteenthComboItem(ByVal value As ComboItem)
        _fourteenthComboItem = value : End Sub
    Private Function GetFourteenthComboItem() As ComboItem
        Return _fourteenthComboItem : End Function
    Private Sub SetFifteenthComboItem(ByVal value As ComboItem)
        _fifteenthComboItem = value : End Sub
    Private Function GetFifteenthComboItem() As ComboItem
        Return _fifteenthComboItem : End Function
    Private Sub SetSixteenthComboItem(ByVal value As ComboItem)
        _sixteenthComboItem = value : End Sub
    Private Function GetSixteenthComboItem() As ComboItem
        Return _sixteenthComboItem : End Function
    Private Sub SetSeventeenthComboItem(ByVal value As ComboItem)
        _seventeenthComboItem = value : End Sub
    Private Function GetSeventeenthComboItem() As ComboItem
        Return _seventeenthComboItem : End Function
    Private Sub SetEighteenthComboItem(ByVal value As ComboItem)
        _eighteenthComboItem = value : End Sub
    Private Function GetEighteenthComboItem() As ComboItem
        Return _eighteenthComboItem : End Function
    Private Sub SetNineteenthComboItem(ByVal value As ComboItem)
        _nineteenthComboItem = value : End Sub
    Private Function GetNineteenthComboItem() As ComboItem
        Return _nineteenthComboItem : End Function
    Private Sub SetTwentiethComboItem(ByVal value As ComboItem)
        _twentiethComboItem = value : End Sub
    Private Function GetTwentiethComboItem() As ComboItem
        Return _twentiethComboItem : End Function
    Private Sub SetTwentyFirstComboItem(ByVal value As ComboItem)
        _twentyFirstComboItem = value : End Sub
    Private Function GetTwentyFirstComboItem() As ComboItem
        Return _twentyFirstComboItem : End Function
    Private Sub SetOption22(ByVal value As ComboItem)
        Option22 = value : End Sub
    Private Function GetOption22() As ComboItem
        Return Option22 : End Function
    Private Sub SetOption2(ByVal value As ComboItem)
        _option2 = value : End Sub
    Private Function GetOption2() As ComboItem
        Return _option2 : End Function
    Private Sub SetOption3(ByVal value As ComboItem)
        _option3 = value : End Sub
    Private Function GetOption3() As ComboItem
        Return _option3 : End Function
    Private Sub SetOption4(ByVal value As ComboItem)
        _option4 = value : End Sub
    Private Function GetOption4() As ComboItem
        Return _option4 : End Function
    Private Sub SetOption5(ByVal value As ComboItem)
        _option5 = value : End Sub
    Private Function GetOption5() As ComboItem
        Return _option5 : End Function
    Private Sub SetOption6(ByVal value As ComboItem)
        _option6 = value : End Sub
    Private Function GetOption6() As ComboItem
        Return _option6 : End Function
    Private Sub SetOption7(ByVal value As ComboItem)
        _option7 = value : End Sub
    Private Function GetOption7() As ComboItem
        Return _option7 : End Function
    Private Sub SetOption8(ByVal value As ComboItem)
        _option8 = value : End Sub
    Private Function GetOption8() As ComboItem
        Return _option8 : End Function
    Private Sub SetOption9(ByVal value As ComboItem)
        _option9 = value : End Sub
    Private Function GetOption9() As ComboItem
        Return _option9 : End Function
    Private Sub SetOption10(ByVal value As ComboItem)
        _option10 = value : End Sub
    Private Function GetOption10() As ComboItem
        Return _option10 : End Function
    Private Sub SetOption11(ByVal value As ComboItem)
        _option11 = value : End Sub
    Private Function GetOption11() As ComboItem
        Return _option11 : End Function
    Private Sub SetOption12(ByVal value As ComboItem)
        _option12 = value : End Sub
    Private Function GetOption12() As ComboItem
        Return _option12 : End Function
    Private Sub SetOption13(ByVal value As ComboItem)
        _option13 = value : End Sub
    Private Function GetOption13() As ComboItem
        Return _option13 : End Function
    Private Sub SetOption14(ByVal value As ComboItem)
        _option14 = value : End Sub
    Private Function GetOption14() As ComboItem
        Return _option14 : End Function
    Private Sub SetOption15(ByVal value As ComboItem)
        _option15 = value : End Sub
    Private Function GetOption15() As ComboItem
        Return _option15 : End Function
    Private Sub SetOption16(ByVal value As ComboItem)
        _option16 = value : End Sub
    Private Function GetOption16() As ComboItem
        Return _option16 : End Function
    Private Sub SetOption17(ByVal value As ComboItem)
        _option17 = value : End Sub
    Private Function GetOption17() As ComboItem
        Return _option17 : End Function
    Private Sub SetOption18(ByVal value As ComboItem)
        _option18 = value : End Sub
    Private Function GetOption18() As ComboItem
        Return _option18 : End Function
    Private Sub SetOption19(ByVal value As ComboItem)
        _option19 = value : End Sub
    Private Function GetOption19() As ComboItem
        Return _option19 : End Function
    Private Sub SetOption20(ByVal value As ComboItem)
        _option20 = value : End Sub
    Private Function GetOption20() As ComboItem
        Return _option20 : End Function
    Private Sub SetOption21(ByVal value As ComboItem)
        _option21 = value : End Sub
    Private Function GetOption21() As ComboItem
        Return _option21 : End Function
    Private Sub SetItem21(ByVal value As ComboItem)
        _item21 = value : End Sub
    Private Function GetItem21() As ComboItem
        Return _item21 : End Function
    Private Sub SetItem01(ByVal value As ComboItem)
        _item01 = value : End Sub
    Private Function GetItem01() As ComboItem
        Return _item01 : End Function
    Private Sub SetItem02(ByVal value As ComboItem)
        _item02 = value : End Sub
    Private Function GetItem02() As ComboItem
        Return _item02 : End Function
    Private Sub SetItem03(ByVal value As ComboItem)
        _item03 = value : End Sub
    Private Function GetItem03() As ComboItem
        Return _item03 : End Function
    Private Sub SetItem04(ByVal value As ComboItem)
        _item04 = value : End Sub
    Private Function GetItem04() As ComboItem
        Return _item04 : End Function
    Private Sub SetItem05(ByVal value As ComboItem)
        _item05 = value : End Sub
    Private Function GetItem05() As ComboItem
        Return _item05 : End Function
    Private Sub SetItem06(ByVal value As ComboItem)
        _item06 = value : End Sub
    Private Function GetItem06() As ComboItem
        Return _item06 : End Function
    Private Sub SetItem07(ByVal value As ComboItem)
        _item07 = value : End Sub
    Private Function GetItem07() As ComboItem
        Return _item07 : End Function
    Private Sub SetItem08(ByVal value As ComboItem)
        _item08 = value : End Sub
    Private Function GetItem08() As ComboItem
        Return _item08 : End Function
    Private Sub SetItem09(ByVal value As ComboItem)
        _item09 = value : End Sub
    Private Function GetItem09() As ComboItem
        Return _item09 : End Function
    Private Sub SetItem10(ByVal value As ComboItem)
        _item10 = value : End Sub
    Private Function GetItem10() As ComboItem
        Return _item10 : End Function
    Private Sub SetItem11(ByVal value As ComboItem)
        _item11 = value : End Sub
    Private Function GetItem11() As ComboItem
        Return _item11 : End Function
    Private Sub SetItem12(ByVal value As ComboItem)
        _item12 = value : End Sub
    Private Function GetItem12() As ComboItem
        Return _item12 : End Function
    Private Sub SetItem13(ByVal value As ComboItem)
        _item13 = value : End Sub
    Private Function GetItem13() As ComboItem
        Return _item13 : End Function
    Private Sub SetItem14(ByVal value As ComboItem)
        _item14 = value : End Sub
    Private Function GetItem14() As ComboItem
        Return _item14 : End Function
    Private Sub SetItem15(ByVal value As ComboItem)
        _item15 = value : End Sub
    Private Function GetItem15() As ComboItem
        Return _item15 : End Function
    Private Sub SetItem16(ByVal value As ComboItem)
        _item16 = value : End Sub
    Private Function GetItem16() As ComboItem
        Return _item16 : End Function
    Private Sub SetItem17(ByVal value As ComboItem)
        _item17 = value : End Sub
    Private Function GetItem17() As ComboItem
        Return _item17 : End Function
    Private Sub SetItem18(ByVal value As ComboItem)
        _item18 = value : End Sub
    Private Function GetItem18() As ComboItem
        Return _item18 : End Function
    Private Sub SetItem19(ByVal value As ComboItem)
        _item19 = value : End Sub
    Private Function GetItem19() As ComboItem
        Return _item19 : End Function
    Private Sub SetItem20(ByVal value As ComboItem)
        _item20 = value : End Sub
    Private Function GetItem20() As ComboItem
        Return _item20 : End Function
    Private Sub SetListItem105(ByVal value As ComboItem)
        ListItem105 = value : End Sub
    Private Function GetListItem105() As ComboItem
        Return ListItem105 : End Function
    Private Sub SetListItem274(ByVal value As ComboItem)
        ListItem274 = value : End Sub
    Private Function GetListItem274() As ComboItem
        Return ListItem274 : End Function
    Private Sub SetListItem275(ByVal value As ComboItem)
        ListItem275 = value : End Sub
    Private Function GetListItem275() As ComboItem
        Return ListItem275 : End Function
    Private Sub SetListItem276(ByVal value As ComboItem)
        ListItem276 = value : End Sub
    Private Function GetListItem276() As ComboItem
        Return ListItem276 : End Function
    Private Sub SetListItem277(ByVal value As ComboItem)
        ListItem277 = value : End Sub
    Private Function GetListItem277() As ComboItem
        Return ListItem277 : End Function
    Private Sub SetListItem278(ByVal value As ComboItem)
        ListItem278 = value : End Sub
    Private Function GetListItem278() As ComboItem
        Return ListItem278 : End Function
    Private Sub SetListItem279(ByVal value As ComboItem)
        ListItem279 = value : End Sub
    Private Function GetListItem279() As ComboItem
        Return ListItem279 : End Function
    Private Sub SetListItem280(ByVal value As ComboItem)
        ListItem280 = value : End Sub
    Private Function GetListItem280() As ComboItem
        Return ListItem280 : End Function
    Private Sub SetListItem281(ByVal value As ComboItem)
        ListItem281 = value : End Sub
    Private Function GetListItem281() As ComboItem
        Return ListItem281 : End Function
    Private Sub SetListItem282(ByVal value As ComboItem)
        ListItem282 = value : End Sub
    Private Function GetListItem282() As ComboItem
        Return ListItem282 : End Function
    Private Sub SetListItem283(ByVal value As ComboItem)
        ListItem283 = value : End Sub
    Private Function GetListItem283() As ComboItem
        Return ListItem283 : End Function
    Private Sub SetListItem284(ByVal value As ComboItem)
        ListItem284 = value : End Sub
    Private Function GetListItem284() As ComboItem
        Return ListItem284 : End Function
    Private Sub SetListItem285(ByVal value As ComboItem)
        ListItem285 = value : End Sub
    Private Function GetListItem285() As ComboItem
        Return ListItem285 : End Function
    Private Sub SetListItem286(ByVal value As ComboItem)
        ListItem286 = value : End Sub
    Private Function GetListItem286() As ComboItem
        Return ListItem286 : End Function
    Private Sub SetListItem287(ByVal value As ComboItem)
        ListItem287 = value : End Sub
    Private Function GetListItem287() As ComboItem
        Return ListItem287 : End Function
    Private Sub SetListItem288(ByVal value As ComboItem)
        ListItem288 = value : End Sub
    Private Function GetListItem288() As ComboItem
        Return ListItem288 : End Function
    Private Sub SetListItem289(ByVal value As ComboItem)
        ListItem289 = value : End Sub
    Private Function GetListItem289() As ComboItem
        Return ListItem289 : End Function
    Private Sub SetListItem290(ByVal value As ComboItem)
        ListItem290 = value : End Sub
    Private Function GetListItem290() As ComboItem
        Return ListItem290 : End Function
    Private Sub SetListItem291(ByVal value As ComboItem)
        ListItem291 = value : End Sub
    Private Function GetListItem291() As ComboItem
        Return ListItem291 : End Function
    Private Sub SetLabel14(ByVal value As LabelX)
        Label14 = value : End Sub
    Private Function GetLabel14() As LabelX
        Return Label14 : End Function
    Private Sub SetTextBox13(ByVal value As TextBoxX)
        txtDestAcct1 = value : End Sub
    Private Function GetTextBox13() As TextBoxX
        Return txtDestAcct1 : End Function
    Private Sub SetLabel15(ByVal value As LabelX)
        Label15 = value : End Sub
    Private Function GetLabel15() As LabelX
        Return Label15 : End Function
    Private Sub SetTextBox14(ByVal value As TextBoxX)
        txtSrcDispName = value : End Sub
    Private Function GetTextBox14() As TextBoxX
        Return txtSrcDispName : End Function
    Private Sub SetLabel16(ByVal value As LabelX)
        Label16 = value : End Sub
    Private Function GetLabel16() As LabelX
        Return Label16 : End Function
    Private Sub SetComboBox3(ByVal value As ComboBoxEx)
        cboSrcAlias = value : End Sub
    Private Function GetComboBox3() As ComboBoxEx
        Return cboSrcAlias : End Function
    Private Sub SetListItem292(ByVal value As ComboItem)
        ListItem292 = value : End Sub
    Private Function GetListItem292() As ComboItem
        Return ListItem292 : End Function
    Private Sub SetListItem293(ByVal value As ComboItem)
        ListItem293 = value : End Sub
    Private Function GetListItem293() As ComboItem
        Return ListItem293 : End Function
    Private Sub SetListItem294(ByVal value As ComboItem)
        ListItem294 = value : End Sub
    Private Function GetListItem294() As ComboItem
        Return ListItem294 : End Function
    Private Sub SetLabel17(ByVal value As LabelX)
        Label17 = value : End Sub
    Private Function GetLabel17() As LabelX
        Return Label17 : End Function
    Private Sub SetLabel18(ByVal value As LabelX)
        Label18 = value : End Sub
    Private Function GetLabel18() As LabelX
        Return Label18 : End Function
    Private Sub SetCancelButton(ByVal value As ButtonX)
        cmdCancel = value : End Sub
    Private Function GetCancelButton() As ButtonX
        Return cmdCancel : End Function
    Private Sub SetOkButton(ByVal value As ButtonX)
        cmdSave = value : End Sub
    Private Function GetOkButton() As ButtonX
        Return cmdSave : End Function

End Class
