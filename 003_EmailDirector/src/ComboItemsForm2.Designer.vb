Partial Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private MainPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Private ClientNameBox, UsernameBox, PasswordBox, FirstnameBox, MiddlenameBox, SurnameBox, AddressBox, SuburbBox, PostcodeBox,
        StateBox, CountryBox, MobileBox, PhoneBox, EmailBox, CommentBox, CreditCardBox, UserBox, TypeBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Private btnCancel As DevComponents.DotNetBar.ButtonX

    ' The boxes LoadRecordDetails fills are the ones SaveRecord saves, in the same order.
    Private Function GetClientNameBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return ClientNameBox : End Function
    Private Function GetUsernameBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return UsernameBox : End Function
    Private Function GetPasswordBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return PasswordBox : End Function
    Private Function GetFirstnameBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return FirstnameBox : End Function
    Private Function GetMiddlenameBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return MiddlenameBox : End Function
    Private Function GetSurnameBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return SurnameBox : End Function
    Private Function GetAddressBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return AddressBox : End Function
    Private Function GetSuburbBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return SuburbBox : End Function
    Private Function GetPostcodeBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return PostcodeBox : End Function
    Private Function GetStateBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return StateBox : End Function
    Private Function GetCountryBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return CountryBox : End Function
    Private Function GetMobileBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return MobileBox : End Function
    Private Function GetPhoneBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return PhoneBox : End Function
    Private Function GetEmailBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return EmailBox : End Function
    Private Function GetCommentBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return CommentBox : End Function
    Private Function GetCreditCardBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return CreditCardBox : End Function
    Private Function GetUserBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return UserBox : End Function
    Private Function GetTypeBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return TypeBox : End Function

    ' The client account's 18 fields in one panel, labelled by the tblUsers columns SaveRecord writes, as in ComboItemsForm.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MainPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Dim captions() As String = {"Client Name:", "Username:", "Password:", "First name:", "Middle name:", "Surname:", "Address:", "Suburb:",
            "Postcode:", "State:", "Country:", "Mobile #:", "TEL:", "Email:", "Comment:", "Credit card:", "User:", "Type:"}
        ClientNameBox = New DevComponents.DotNetBar.Controls.TextBoxX() : UsernameBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        PasswordBox = New DevComponents.DotNetBar.Controls.TextBoxX() : FirstnameBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        MiddlenameBox = New DevComponents.DotNetBar.Controls.TextBoxX() : SurnameBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        AddressBox = New DevComponents.DotNetBar.Controls.TextBoxX() : SuburbBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        PostcodeBox = New DevComponents.DotNetBar.Controls.TextBoxX() : StateBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        CountryBox = New DevComponents.DotNetBar.Controls.TextBoxX() : MobileBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        PhoneBox = New DevComponents.DotNetBar.Controls.TextBoxX() : EmailBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        CommentBox = New DevComponents.DotNetBar.Controls.TextBoxX() : CreditCardBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        UserBox = New DevComponents.DotNetBar.Controls.TextBoxX() : TypeBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Dim boxes() As DevComponents.DotNetBar.Controls.TextBoxX = {ClientNameBox, UsernameBox, PasswordBox, FirstnameBox, MiddlenameBox, SurnameBox, AddressBox, SuburbBox, PostcodeBox,
            StateBox, CountryBox, MobileBox, PhoneBox, EmailBox, CommentBox, CreditCardBox, UserBox, TypeBox}
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        For i As Integer = 0 To boxes.Length - 1
            Dim label As New DevComponents.DotNetBar.LabelX()
            label.AutoSize = True
            label.BackColor = System.Drawing.Color.Transparent
            label.Location = New System.Drawing.Point(8, 18 + 40 * i)
            label.TabIndex = 2 * i
            label.Text = captions(i)
            boxes(i).Location = New System.Drawing.Point(107, 14 + 40 * i)
            boxes(i).MaxLength = If(i = 0, 255, 64)
            boxes(i).Size = New System.Drawing.Size(351, 26)
            boxes(i).TabIndex = 2 * i + 1
            Me.MainPanel.Controls.Add(label)
            Me.MainPanel.Controls.Add(boxes(i))
        Next
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MainPanel.Location = New System.Drawing.Point(16, 12)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(468, 746)
        Me.MainPanel.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK.Location = New System.Drawing.Point(111, 768)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(135, 38)
        Me.btnOK.TabIndex = 39
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(255, 768)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(135, 38)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "Cancel"
        '
        'ComboItemsForm2
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(501, 815)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ComboItemsForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Private WithEvents _comboItem1 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem3 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem4 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem5 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem6 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem7 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem8 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem9 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem10 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem11 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem12 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem13 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem14 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem15 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem16 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem17 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem18 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem19 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem20 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem21 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem22 As DevComponents.Editors.ComboItem
End Class
