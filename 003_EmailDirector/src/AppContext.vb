''' <summary>
''' The program's own context: its application and its main window.
''' </summary>
Friend Module AppContext

    Friend ReadOnly Property Application As My.MyApplication
        Get
            Return My.Application
        End Get
    End Property

    ''' <summary>
    ''' The main window, My.Forms.MainForm. It is reached by name (its members late-bound) while MainForm is kept out
    ''' of the build; once MainForm compiles this becomes "As MainForm" returning My.Forms.MainForm.
    ''' </summary>
    Friend ReadOnly Property MainWindow As Object
        Get
            Return CallByName(My.Forms, "MainForm", CallType.Get)
        End Get
    End Property

End Module
