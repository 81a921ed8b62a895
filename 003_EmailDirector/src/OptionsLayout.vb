Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors

''' <summary>
''' How the designers of the account options (OptionsForm, OptionsForm2) place their fields: in rows down a page,
''' a caption on the left and the field beside it. A check box is a row of its own with the caption as its text;
''' a field that follows a check box with no caption of its own stands beside the check box.
''' </summary>
Friend Module OptionsLayout

    Friend Sub AddRows(ByVal page As Control, ByVal left As Integer, ByVal ParamArray items As Object())
        Dim top As Integer = 6
        Dim rowTop As Integer = 6
        Dim caption As Object = Nothing
        Dim afterCheck As Boolean = False

        For Each item As Object In items
            If TypeOf item Is String OrElse TypeOf item Is LabelX Then
                caption = item
                Continue For
            End If

            Dim field As Control = DirectCast(item, Control)
            If TypeOf field Is CheckBox Then
                field.Text = CStr(caption)
                field.AutoSize = True
                field.Location = New Point(left, top + 2)
            Else
                If afterCheck AndAlso caption Is Nothing Then top = rowTop
                If caption IsNot Nothing Then
                    Dim label As Control = If(TryCast(caption, LabelX), New LabelX With {.Text = CStr(caption)})
                    label.SetBounds(left, top + 3, 116, 18)
                    page.Controls.Add(label)
                End If
                field.Location = New Point(left + 120, top)
                If TypeOf field Is IntegerInput Then
                    field.Width = 80
                ElseIf Not TypeOf field Is Panel Then
                    field.Width = 190
                End If
            End If

            page.Controls.Add(field)
            rowTop = top
            top += Math.Max(field.Height, 20) + 4
            afterCheck = TypeOf field Is CheckBox
            caption = Nothing
        Next
    End Sub

    ''' <summary>The values of the authentication-method combos (the names of the choices are hidden).</summary>
    Friend ReadOnly AuthMethodValues As Object() = {4095, 8, 32, 64, 512, 128}

    ''' <summary>The values of the SSL-protocol combos.</summary>
    Friend ReadOnly SslProtocolValues As Object() = {MailBee.Security.SecurityProtocol.Auto, MailBee.Security.SecurityProtocol.Tls1, MailBee.Security.SecurityProtocol.Tls11, MailBee.Security.SecurityProtocol.Tls12}

    ''' <summary>
    ''' Puts each page under its tab, in order: the items come in threes, the tab, its page and its title.
    ''' </summary>
    Friend Sub AddTabs(ByVal tabs As TabControl, ByVal ParamArray items As Object())
        tabs.Dock = DockStyle.Fill
        For i As Integer = 0 To items.Length - 1 Step 3
            Dim tab As TabItem = DirectCast(items(i), TabItem)
            tab.AttachedControl = DirectCast(items(i + 1), TabControlPanel)
            tab.Text = CStr(items(i + 2))
            tabs.Tabs.Add(tab)
        Next
    End Sub

    ''' <summary>
    ''' Lays out one choice of several in a group: check boxes in the radio-button style, each with its caption; the first is chosen.
    ''' </summary>
    Friend Sub AddChoices(ByVal group As GroupPanel, ByVal ParamArray items As Object())
        Dim choices As CheckBoxX() = items.OfType(Of CheckBoxX)().ToArray()
        For Each choice As CheckBoxX In choices
            choice.CheckBoxStyle = eCheckBoxStyle.RadioButton
        Next
        choices(0).Checked = True
        group.Size = New Size(190, choices.Length * 24 + 4)
        AddRows(group, 4, items)
    End Sub

    ''' <summary>
    ''' Puts the folder picker in its framed panel, at the root of the program's drive to begin with.
    ''' </summary>
    Friend Sub AddFolderPicker(ByVal panel As PanelEx, ByVal picker As CrumbBar)
        panel.Size = New Size(190, 24)
        panel.Style.Border = eBorderType.SingleLine
        panel.Padding = New Padding(1)
        picker.Dock = DockStyle.Fill
        picker.SelectedPath = IO.Path.GetPathRoot(System.Windows.Forms.Application.StartupPath)
        panel.Controls.Add(picker)
    End Sub

    ''' <summary>
    ''' Gives a combo box its items, the first chosen: each value is kept as a number. A value of the mail library's
    ''' enums shows its name; any other stands for a choice whose text is hidden, so it shows none.
    ''' </summary>
    Friend Sub AddItems(ByVal combo As ComboBoxEx, ByVal ParamArray values As Object())
        For Each value As Object In values
            combo.Items.Add(New ComboItem With {.Text = If(TypeOf value Is [Enum], value.ToString(), String.Empty), .Value = Convert.ToInt32(value)})
        Next
        combo.DropDownStyle = ComboBoxStyle.DropDownList
        combo.SelectedIndex = 0
    End Sub

End Module
