<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program as its splash does (Main) and hands back the main window.</summary>
Friend Module Program
    Friend ReadOnly Property AppDir As String
        Get
            Return TORVANIX.My.MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    Friend Function StartMain() As MainDisp
        Hedar.Main()
        Return TORVANIX.My.MyProject.Forms.MainDisp
    End Function
End Module
