' Handles two menu actions on the main form: opening a folder next to the executable, and
' switching the visual theme. Each theme handler works in two phases, always in the same order.
' First it updates the UI: it checks one style item, sets the two panel gradients and sets the
' global DotNetBar style. Then it writes the choice to the settings database through OleDb. If the
' UI phase fails, a warning toast is shown and the handler returns before anything is saved. If
' the save fails, a separate failure toast is shown and the new look stays in place.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Joins the application's install directory with the text that TextLookup.GetText returns for
    ''' index 11, then passes that path to Process.Start, which opens a directory in the shell's
    ''' file browser.
    ''' </summary>
    Private Sub OpenAppFolder(sender As Object, e As EventArgs)
        Try
            Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, TextLookup.GetText("", 11)))
        Catch
            ' If the folder cannot be opened, the same text is shown in a bottom-left desktop
            ' alert instead of an error dialog, and a click on the alert goes to
            ' AppState.OnAlertClick.
            DesktopAlert.Show(TextLookup.GetText("", 11), Convert.ToChar(61683).ToString(), eSymbolSet.Awesome, System.Drawing.Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

#Region " Office2007ColorTable "
    ''' <summary>
    ''' Checks only Office2007BlackStyle of the five style items, so they behave like a radio group.
    ''' The value saved in the second phase names the same item, so keep the checked item and the
    ''' stored value paired when editing.
    ''' </summary>
    Private Sub ApplyLightBlueTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = True
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            ' PanelEx1 gets a color pair here and PanelEx2 gets the same pair reversed, so the two
            ' gradients mirror each other. Every theme handler keeps this mirroring.
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 193, 212, 236)
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 255, 255, 255)

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 255, 255, 255)
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 193, 212, 236)

            ' Switches the style for DotNetBar controls through StyleManager, passing Black as the
            ' second argument, as every handler here does except the default one.
            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Windows7Blue, System.Drawing.Color.Black)

        Catch ex As Exception
            ' Exit Sub skips the database phase, so a theme that failed to apply is never written
            ' to settings.
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            ' Opens a new connection on each click. The Using blocks dispose the command and the
            ' connection even when ExecuteNonQuery throws.
            Using con As New Data.OleDb.OleDbConnection(AppState.SettingsConnectionString)
                con.Open()
                ' The command text is the string for qry_UpdateSettings with every occurrence of
                ' the ordinal_ThemeLoadValue string replaced by the data_Office2007BlackStyle
                ' string. This is plain text substitution, so the value ends up in the SQL exactly
                ' as stored.
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2007BlackStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ' Uses the XTFail image instead of XTWarn, so a failed save can be told apart from a
            ' failed UI change.
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Same two phases as the handler above, but Office2007BlueStyle is the checked and stored item
    ''' and the library style is Office2010Blue.
    ''' </summary>
    Private Sub ApplyDeepBlueTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = True
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 133, 158, 189)
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 194, 217, 247)

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 194, 217, 247)
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 133, 158, 189)

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Blue, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.SettingsConnectionString)
                con.Open()
                ' Stores data_Office2007BlueStyle, matching the item checked at the start of this
                ' handler.
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2007BlueStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Checks and stores Office2007SilverStyle while applying the Office2010Black library style.
    ''' The saved value follows the checked item, not the eStyle passed to ChangeStyle.
    ''' </summary>
    Private Sub ApplyBlackTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = True
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 111, 111, 111)
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 216, 211, 205)

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 216, 211, 205)
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 111, 111, 111)

            ' The gray pair set just above goes with this Office2010Black style. Changing one
            ' without the other leaves the panels out of step with the rest of the form.
            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Black, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.SettingsConnectionString)
                con.Open()
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2007SilverStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Checks and stores Office2010BlackStyle while applying the Office2010Silver library style,
    ''' with the same warn-then-exit and fail-toast handling as the other theme handlers.
    ''' </summary>
    Private Sub ApplySilverTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = True
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 211, 217, 225)
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 252, 252, 252)

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 252, 252, 252)
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 211, 217, 225)

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Silver, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.SettingsConnectionString)
                con.Open()
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2010BlackStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Checks and stores Office2010BlueStyle, sets a white and gray gradient, and switches to the
    ''' Metro style.
    ''' </summary>
    Private Sub ApplyDefaultTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = True
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 255, 255, 255)
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 192, 192, 192)

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(0, 192, 192, 192)
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(0, 255, 255, 255)

            ' Passes Color.Empty rather than Black as the second argument, the only theme handler
            ' in this file that does so.
            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Metro, System.Drawing.Color.Empty)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.SettingsConnectionString)
                con.Open()
                ' Stores data_Office2010BlueStyle, matching the item checked at the start of this
                ' handler.
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2010BlueStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ' Any OleDb error while saving lands here. The Metro look set in the first phase stays
            ' on screen even though the setting was not updated.
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
#End Region


End Class
