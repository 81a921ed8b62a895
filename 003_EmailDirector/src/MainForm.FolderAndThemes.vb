Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub OpenAppFolder(sender As Object, e As EventArgs)
        Try
            Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, TextLookup.GetText("", 11)))
        Catch
            DesktopAlert.Show(TextLookup.GetText("", 11), Convert.ToChar(61683).ToString(), eSymbolSet.Awesome, System.Drawing.Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

#Region " Office2007ColorTable "
    Private Sub ApplyLightBlueTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = True
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(236, Byte), Integer))
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(236, Byte), Integer))

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Windows7Blue, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.ReportTitle)
                con.Open()
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2007BlackStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    Private Sub ApplyDeepBlueTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = True
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(189, Byte), Integer))
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(189, Byte), Integer))

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Blue, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.ReportTitle)
                con.Open()
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2007BlueStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    Private Sub ApplyBlackTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = True
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(205, Byte), Integer))

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(205, Byte), Integer))
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Black, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.ReportTitle)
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
    Private Sub ApplySilverTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = True
            Office2010BlueStyle.Checked = False
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(225, Byte), Integer))
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(225, Byte), Integer))

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Office2010Silver, System.Drawing.Color.Black)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.ReportTitle)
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
    Private Sub ApplyDefaultTheme(sender As Object, e As EventArgs)
        Try
            Office2007BlackStyle.Checked = False
            Office2007BlueStyle.Checked = False
            Office2007SilverStyle.Checked = False
            Office2010BlackStyle.Checked = False
            Office2010BlueStyle.Checked = True
            Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))

            Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))

            DevComponents.DotNetBar.StyleManager.ChangeStyle(DevComponents.DotNetBar.eStyle.Metro, System.Drawing.Color.Empty)

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Exit Sub
        End Try

        Try
            Using con As New Data.OleDb.OleDbConnection(AppState.ReportTitle)
                con.Open()
                Using cmd As New Data.OleDb.OleDbCommand(CT.GS("qry_UpdateSettings").Replace(CT.GS("ordinal_ThemeLoadValue"), CT.GS("data_Office2010BlueStyle")), con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using

        Catch ex As Exception
            ToastNotification.Show(Me.TabGroupPanel1, CT.GS("a7610325bfe44fd0abbb1811f6d4954b"), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
#End Region


End Class
