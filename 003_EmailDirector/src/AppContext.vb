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
    ''' The main window, My.Forms.MainForm.
    ''' </summary>
    Friend ReadOnly Property MainWindow As MainForm
        Get
            Return My.Forms.MainForm
        End Get
    End Property

End Module
