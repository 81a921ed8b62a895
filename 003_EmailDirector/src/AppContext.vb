''' <summary>
''' The program's own context: its main window.
''' </summary>
Friend Module AppContext

    ''' <summary>
    ''' The main window, My.Forms.MainForm.
    ''' </summary>
    Friend ReadOnly Property MainWindow As MainForm
        Get
            Return My.Forms.MainForm
        End Get
    End Property

End Module
