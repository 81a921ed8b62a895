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
