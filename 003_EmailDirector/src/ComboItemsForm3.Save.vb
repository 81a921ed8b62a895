' Saves the form's entry as a new CTR_RULE row in the HeldMail table after trimming and checking
' the inputs. cmdSave_Click trims every input control in place and requires a source account that
' passes BannerTextModule.IsValidEmail. It then uses one OleDb connection for three steps in
' order: read the JobID from PatientEmail for AppState.CurrentUserName, look in HeldMail for a
' conflicting CTR_RULE row, and insert the new row with that JobID. A failed check shows a toast
' and returns without writing. On success it copies several field values into shared AppState
' properties and closes the form.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class ComboItemsForm3
    Inherits Office2007Form

    Private _userName As String

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' The trimmed text is written back into each control, so the checks below and the insert
        ' parameters, which read .Text again, all see the trimmed values.
        Try
            'Removing in space if any in the text fields
            txtSrcAcct.Text = txtSrcAcct.Text.Trim
            cboSrcAlias.Text = cboSrcAlias.Text.Trim
            txtSrcDispName.Text = txtSrcDispName.Text.Trim
            txtDestAcct1.Text = txtDestAcct1.Text.Trim
            cboDestAlias1.Text = cboDestAlias1.Text.Trim
            cboDestAlias2.Text = cboDestAlias2.Text.Trim
            txtDest1DispName.Text = txtDest1DispName.Text.Trim
            txtDestAcct2.Text = txtDestAcct2.Text.Trim
            txtDest2DispName.Text = txtDest2DispName.Text.Trim
            txtDestAcct3.Text = txtDestAcct3.Text.Trim
            txtDest3DispName.Text = txtDest3DispName.Text.Trim
            txtDestAcct4.Text = txtDestAcct4.Text.Trim
            txtDest4DispName.Text = txtDest4DispName.Text.Trim
            txtFirstName.Text = txtFirstName.Text.Trim
            txtMiddleName.Text = txtMiddleName.Text.Trim
            txtLastName.Text = txtLastName.Text.Trim
            txtDestAlias3.Text = txtDestAlias3.Text.Trim
            txtDestAlias4.Text = txtDestAlias4.Text.Trim

            'Check that Src Acct is present.
            If String.IsNullOrWhiteSpace(txtSrcAcct.Text) Then
                ' An empty source account stops the save and puts focus back on that field; Exit
                ' Sub leaves the whole handler, so the database block never runs.
                ToastNotification.Show(tabBasicEmailInfo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                txtSrcAcct.Focus()
                Exit Sub
            ElseIf Not BannerTextModule.IsValidEmail(txtSrcAcct.Text) Then
                ToastNotification.Show(tabBasicEmailInfo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                txtSrcAcct.Focus()
                Exit Sub
            End If
        Catch
        End Try

        Try
            Using cn As New OleDbConnection(AppState.DataConnectionString)
                Dim strJobID As String
                cn.Open()
                strJobID = String.Empty

                ' The ? placeholder is bound by position, so the parameter name below is only a
                ' label.
                Using ocmdSQL As New OleDbCommand("SELECT JobID" & vbNullString & " FROM PatientEmail" _
                                         & vbNullString & " WHERE PatientDBID = ?", cn)
                    ocmdSQL.Parameters.AddWithValue("@PatientDBID", AppState.CurrentUserName)
                    Using ordrTemp As OleDbDataReader = ocmdSQL.ExecuteReader
                        ' Only the first matching row is read; with no row strJobID stays empty.
                        If ordrTemp.Read() Then strJobID = ordrTemp.Item("JobID").ToString
                        ordrTemp.Close()
                    End Using
                    ocmdSQL.Parameters.Clear()
                End Using

                ' DBNull.ToString gives an empty string, so a missing row and a null JobID both
                ' stop here. For example, a CurrentUserName with no PatientEmail row shows the
                ' alert and toast and inserts nothing.
                If String.IsNullOrWhiteSpace(strJobID) Then
                    DesktopAlert.Show("" & AppState.CurrentUserName, ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                    ToastNotification.Show(Me, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    cn.Close()
                    Exit Sub
                End If

                ' Looks for a CTR_RULE row whose SrcEmailID is the looked-up JobID and whose
                ' DestEmailID1 is the source account; the two values are added in the same order
                ' as the two placeholders.
                Using cmdQueryCheck As New OleDbCommand("SELECT JobID" & vbNullString & " FROM HeldMail" _
                                         & vbNullString & " WHERE SrcEmailID = ? AND DestEmailID1 = ? AND TypeOfJob = 'CTR_RULE'", cn)
                    cmdQueryCheck.Parameters.AddWithValue("@SrcEmailID", strJobID)
                    cmdQueryCheck.Parameters.AddWithValue("@DestEmailID1", txtSrcAcct.Text)
                    Using ordrCheck As OleDbDataReader = cmdQueryCheck.ExecuteReader
                        ordrCheck.Read()
                        ' HasRows reports whether the query returned any row, whatever Read
                        ' returned. When a row exists and the compared value differs from
                        ' strJobID, the handler alerts and returns before the insert.
                        If ordrCheck.HasRows Then
                            If ordrCheck.Item("").ToString <> strJobID Then
                                DesktopAlert.Show("", ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                                ToastNotification.Show(txtSrcAcct, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                                ordrCheck.Close()
                                cn.Close()
                                Exit Sub
                            End If
                        End If
                        ordrCheck.Close()
                    End Using
                    cmdQueryCheck.Parameters.Clear()
                End Using

                ' OleDb binds these @ placeholders by position, so the 21 AddWithValue calls must
                ' follow the column list exactly; reordering one call shifts every later value
                ' into the wrong column.
                Using cmdQuery As New OleDbCommand("INSERT INTO HeldMail" _
                     & "(PatientDBID,PatientFName,PatientMName,PatientLName,TypeOfJob," _
                     & "SrcEmailID,SrcDispName,DestEmailID1,DestDispName1,DestEmailID2,DestDispName2," _
                     & "DestEmailID3,DestDispName3,DestEmailID4,DestDispName4,SrcEmailAlias,DestEmailAlias1,DestEmailAlias2,DestEmailAlias3,DestEmailAlias4,JobID)" _
                     & "VALUES(@PatientDBID,@PatientFName,@PatientMName,@PatientLName,@TypeOfJob," _
                     & "@SrcEmailID,@SrcDispName,@DestEmailID1,@DestDispName1,@DestEmailID2,@DestDispName2," _
                     & "@DestEmailID3,@DestDispName3,@DestEmailID4,@DestDispName4,@SrcEmailAlias,@DestEmailAlias1,@DestEmailAlias2,@DestEmailAlias3,@DestEmailAlias4,@JobID)", cn)
                    With cmdQuery
                        ' PatientDBID uses the same key as the PatientEmail lookup, and TypeOfJob
                        ' is fixed to CTR_RULE to match the filter in the conflict check.
                        .Parameters.AddWithValue("@PatientDBID", AppState.CurrentUserName)
                        .Parameters.AddWithValue("@PatientFName", txtFirstName.Text)
                        .Parameters.AddWithValue("@PatientMName", txtMiddleName.Text)
                        .Parameters.AddWithValue("@PatientLName", txtLastName.Text)
                        .Parameters.AddWithValue("@TypeOfJob", "CTR_RULE")
                        .Parameters.AddWithValue("@SrcEmailID", txtSrcAcct.Text)
                        .Parameters.AddWithValue("@SrcDispName", txtSrcDispName.Text)
                        .Parameters.AddWithValue("@DestEmailID1", txtDestAcct1.Text)
                        .Parameters.AddWithValue("@DestDispName1", txtDest1DispName.Text)
                        .Parameters.AddWithValue("@DestEmailID2", txtDestAcct2.Text)
                        .Parameters.AddWithValue("@DestDispName2", txtDest2DispName.Text)
                        .Parameters.AddWithValue("@DestEmailID3", txtDestAcct3.Text)
                        .Parameters.AddWithValue("@DestDispName3", txtDest3DispName.Text)
                        .Parameters.AddWithValue("@DestEmailID4", txtDestAcct4.Text)
                        .Parameters.AddWithValue("@DestDispName4", txtDest4DispName.Text)
                        .Parameters.AddWithValue("@SrcEmailAlias", cboSrcAlias.Text)
                        .Parameters.AddWithValue("@DestEmailAlias1", cboDestAlias1.Text)
                        .Parameters.AddWithValue("@DestEmailAlias2", cboDestAlias2.Text)
                        .Parameters.AddWithValue("@DestEmailAlias3", txtDestAlias3.Text)
                        .Parameters.AddWithValue("@DestEmailAlias4", txtDestAlias4.Text)
                        ' Links the new row to the JobID found in PatientEmail.
                        .Parameters.AddWithValue("@JobID", strJobID)
                        .ExecuteNonQuery()
                        .Parameters.Clear()
                    End With
                End Using

                ' Runs only after ExecuteNonQuery returns without an exception, so AppState
                ' changes only when the row was written.
                AppState.IsSelectionMode = True
                AppState.DatabaseName = txtSrcDispName.Text
                AppState.UserName = txtDestAcct1.Text
                AppState.PasswordHint = txtSrcAcct.Text
                cn.Close()
            End Using
            ' Reached only on success; every early Exit Sub leaves the form open for correction.
            Me.Close()
        Catch ex As Exception
            ' Any exception from the connection, lookups or insert is shown here and the form
            ' stays open, so the user can retry.
            MessageBoxEx.Show(Me, ex.Message, "PMS", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
