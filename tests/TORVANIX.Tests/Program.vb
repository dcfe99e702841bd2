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

    ''' <summary>Starts the program with the line settings of ComSet.dat given (Main's defaults when Nothing).</summary>
    Friend Function StartMain(ByVal comSet() As String) As MainDisp
        Dim file As String = Path.Combine(AppDir, "ComSet.dat")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        If comSet IsNot Nothing Then IO.File.WriteAllLines(file, comSet)
        Return StartMain()
    End Function

    ''' <summary>Runs the message loop until done() holds; False when seconds pass first.</summary>
    Friend Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < limit
            Application.DoEvents()
            CloseMessageBoxes()
            If done() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return False
    End Function

    ''' <summary>The messages MsgBox shows are answered with their default button.</summary>
    Friend Messages As New List(Of String)
    Private WithEvents BoxWatch As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub CloseMessageBoxes() Handles BoxWatch.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Back to standby when online, then the window closed without the exit question.</summary>
    Friend Sub StopMain(ByVal disp As MainDisp)
        If (MonStat And &H8) <> 0 Then disp.Cmd_ONLINE.PerformClick()
        disp.mTimer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        disp.Dispose()
    End Sub
End Module
