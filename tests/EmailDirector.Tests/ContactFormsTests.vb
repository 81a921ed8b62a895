Imports Email_Director

''' <summary>The contact, client-account and held-mail forms, each opened as the main window opens it (modal, owned by it) after the start.</summary>
Public Class ContactFormsTests

    Public Sub New()
        Ui.StartProgram()
    End Sub

    <Fact>
    Public Sub ContactSaveEndsAtItsHiddenSql()
        Dim form As New ComboItemsForm()
        Dim boxes = OpenModal(form, Sub()
            Field(form, 3).Text = " Acme Ltd "
            Field(form, 8).Text = "Sales"
            Save(form)
            Assert.True(form.Visible)
        End Sub)
        Assert.EndsWith("ExecuteReader: CommandText property has not been initialized", Assert.Single(boxes))
    End Sub

    <Fact>
    Public Sub ClientAccountLoadEndsAtItsHiddenSql()
        Dim boxes = OpenModal(New ComboItemsForm2(), Sub() Assert.Empty(Ui.Open("MessageBoxEx")))
        Assert.StartsWith("qMfgsg==", Assert.Single(boxes))
        Assert.Contains("SQLite error", boxes(0))
    End Sub

    <Fact>
    Public Sub ClientAccountSaveChecksTheStampAndTheDuplicateThenEndsAtTheLoadedCode()
        Sql("DELETE FROM tbluserstamp") : Sql("DELETE FROM tblUsers")
        Sql("INSERT INTO tblUsers (ClientName, [User]) VALUES ('Taken', 'u2')")
        Sql("INSERT INTO tbluserstamp ([User], Valid) VALUES (?, '')", value:=AppState.CurrentUserName)
        Dim form As New ComboItemsForm2()
        Dim boxes = OpenModal(form, Sub()
            Field(form, 1).Text = "Taken"
            Save(form)
            Assert.Contains(AppState.CurrentUserName, Popups("DesktopAlert"))
            Sql("UPDATE tbluserstamp SET Valid = '1'")
            Save(form)
            Assert.Contains("Client Name already exists", Popups("DesktopAlert"))
            Field(form, 1).Text = "Acme"
            Save(form)
            Assert.DoesNotContain("Client Name already exists", Popups("DesktopAlert"))
            Assert.True(form.Visible)
        End Sub)
        Assert.EndsWith("Parameter @EncryptedBy has no default value.", boxes.Last())
        Assert.Equal("Taken", Sql("SELECT ClientName FROM tblUsers", {"ClientName"}))
    End Sub

    <Fact>
    Public Sub HeldMailRuleSaveWritesItsRow()
        Sql("DELETE FROM PatientEmail") : Sql("DELETE FROM HeldMail")
        Sql("INSERT INTO PatientEmail (JobID, PatientDBID) VALUES ('J7', ?)", value:=AppState.CurrentUserName)
        Dim form As New ComboItemsForm3()
        Dim boxes = OpenModal(form, Sub()
            Field(form, 3).Text = "src@example.com"
            Field(form, 6).Text = "alias"
            Field(form, 8).Text = "Source"
            Field(form, 10).Text = "dest@example.com"
            Field(form, 30).Text = "Ann"
            Save(form)
        End Sub)
        Assert.Empty(boxes)
        Assert.False(form.Visible)
        Assert.Equal(AppState.CurrentUserName & "|Ann|CTR_RULE|src@example.com|alias|Source|dest@example.com|J7",
                     Sql("SELECT * FROM HeldMail", {"PatientDBID", "PatientFName", "TypeOfJob", "SrcEmailID", "SrcEmailAlias", "SrcDispName", "DestEmailID1", "JobID"}))
        Assert.Equal("dest@example.com", AppState.UserName)
    End Sub

    <Fact>
    Public Sub EachFormStopsAtItsValidationToast()
        Sql("DELETE FROM HeldMail")
        Dim checks As (Form, String, String)() = {
            (New ComboItemsForm(), "", "Cannot save company without its corresponding company name." & vbCrLf & "Please go back and input a company name."),
            (New ComboItemsForm(), "<Acme>", "Entered company name contains invalid characters."),
            (New ComboItemsForm2(), " ", "Client Name cannot be Empty."),
            (New ComboItemsForm2(), "-Acme", "Enter a valid Client Name"),
            (New ComboItemsForm3(), "", ""),
            (New ComboItemsForm3(), "not an address", "")}
        For Each check In checks
            Dim nameTab = If(TypeOf check.Item1 Is ComboItemsForm2, 1, 3)
            Dim boxes = OpenModal(check.Item1, Sub()
                Field(check.Item1, nameTab).Text = check.Item2
                Save(check.Item1)
                Assert.Equal({check.Item3}, Popups("ToastNotification", check.Item1))
                Assert.True(check.Item1.Visible)
            End Sub)
            Assert.Equal(If(TypeOf check.Item1 Is ComboItemsForm2, 1, 0), boxes.Count)
        Next
        Assert.Equal("", Sql("SELECT * FROM HeldMail", {"JobID"}))
    End Sub

    ''' <summary>The start as the program makes it, then the form opened as the main window opens it; the steps run in it, what is left open closes; gives back the texts of the boxes answered.</summary>
    Private Shared Function OpenModal(form As Form, steps As Action) As List(Of String)
        Dim failure As Exception = Nothing
        AddHandler form.Shown, Sub() form.BeginInvoke(Sub()
                                                          Try
                                                              steps()
                                                          Catch ex As Exception
                                                              failure = ex
                                                          End Try
                                                          If form.Visible Then form.Close()
                                                      End Sub)
        Dim boxes = Ui.Answering(DialogResult.OK, Sub() form.ShowDialog(Ui.StartProgram()))
        If failure IsNot Nothing Then Throw failure
        Return boxes
    End Function

    ''' <summary>The form's input with the tab index (the designers name few of them).</summary>
    Private Shared Function Field(form As Form, tabIndex As Integer) As Control
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Nothing
        all = Function(c) c.Controls.OfType(Of Control).SelectMany(Function(x) {x}.Concat(all(x)))
        Return all(form).First(Function(c) c.TabIndex = tabIndex AndAlso (TypeOf c Is TextBox OrElse TypeOf c Is ComboBox))
    End Function

    ''' <summary>Presses the form's OK button, the popups left from before closed.</summary>
    Private Shared Sub Save(form As Form)
        Ui.ClosePopups()
        CType(form.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>The texts of the popups of a name (toasts: those over the form), which then close.</summary>
    Private Shared Function Popups(name As String, Optional form As Form = Nothing) As String()
        Dim texts = Ui.Open(name).Where(Function(p) form Is Nothing OrElse p.Owner Is form).Select(Function(p) p.Text).ToArray()
        Ui.ClosePopups()
        Return texts
    End Function

    ''' <summary>Runs SQL on the program's data database; with columns, gives back their values joined with "|", rows with ";".</summary>
    Private Shared Function Sql(text As String, Optional columns As String() = Nothing, Optional value As Object = Nothing) As String
        If columns Is Nothing Then Ui.RunSql(AppState.DataConnectionString, text, Nothing, If(value Is Nothing, {}, {value})) : Return Nothing
        Dim values = columns.Select(Function(c) Ui.RunSql(AppState.DataConnectionString, text, c)).ToList()
        Return String.Join(";", Enumerable.Range(0, values(0).Count).Select(Function(i) String.Join("|", values.Select(Function(v) v(i)))))
    End Function

End Class
