<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program as its splash does (Main) and hands back the main window.</summary>
Friend Module Program
    Friend ReadOnly Property AppDir As String
        Get
            Return TORVANIX.My.MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    Friend Function StartMain() As MainDisp
        ' The status words start as in a new process.
        MonStat = 0 : ComStat = 0 : OckStat = 0 : MsgStat = 0 : UctPStat = 0 : CommState = CState.DOIDLE
        Header.Main()
        Return TORVANIX.My.MyProject.Forms.MainDisp
    End Function

    ''' <summary>
    ''' Starts the program with the line settings of ComSet.dat given (Main's defaults when Nothing)
    ''' and Main's default chart settings.
    ''' </summary>
    Friend Function StartMain(ByVal comSet() As String) As MainDisp
        Dim chart As String = Path.Combine(AppDir, "WCLTrace.dat")
        If IO.File.Exists(chart) Then IO.File.SetAttributes(chart, FileAttributes.Normal) : IO.File.Delete(chart)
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

    ''' <summary>
    ''' The messages MsgBox shows are kept and answered with their default button; InputBox is
    ''' answered with the next of Answers.
    ''' </summary>
    Friend Messages As New List(Of String)
    Friend Answers As New Queue(Of String)
    Private WithEvents BoxWatch As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub CloseMessageBoxes() Handles BoxWatch.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Text = "Print" Then
                ' The print dialog prints with what it shows.
                Messages.Add("print dialog")
                f.AcceptButton.PerformClick()
            ElseIf f.GetType().Name = "DialogForm" Then
                ' A file dialog is cancelled; hiding it is what ends it under Mono.
                Messages.Add("file dialog")
                f.Hide()
            ElseIf f.GetType() Is GetType(Form) AndAlso Answers.Count > 0 Then
                Dim all As New List(Of Control)
                Dim level As IEnumerable(Of Control) = f.Controls.Cast(Of Control)()
                While level.Any()
                    all.AddRange(level)
                    level = level.SelectMany(Function(c) c.Controls.Cast(Of Control)()).ToList()
                End While
                all.OfType(Of TextBox)().First().Text = Answers.Dequeue()
                all.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Starts the program and goes online with the unit stand-in at its default settings.</summary>
    Friend Function StartOnline(ByVal ParamArray unit() As String) As MainDisp
        PlaceUnit(unit)
        Dim disp As MainDisp = StartMain(Nothing)
        disp.Cmd_ONLINE.PerformClick()
        Assert.True(WaitFor(Function() CommState = CState.DOMONITOR), State())
        Return disp
    End Function

    ''' <summary>The open dialog of type T, once a parameter button has opened it.</summary>
    Friend Function Dialog(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>The value the unit stand-in holds for item n, read past the program.</summary>
    Friend Function UnitValue(ByVal n As Integer) As Short
        Dim reply As String = Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, Com_Kmk(n), "", 1, OCK.Sdt.strDatanum)
        Return CShort(Val("&H" & WCLCom.GetNData(reply)))
    End Function

    ''' <summary>The status words and the messages shown, for a failed wait.</summary>
    Friend Function State() As String
        Return String.Format("MonStat {0:X} ComStat {1:X} OckStat {2:X} CommState {3} Port {4} Messages {5}", MonStat, ComStat, OckStat, CommState, OCK.Com.Port, String.Join(" | ", Messages))
    End Function

    ''' <summary>Back to standby when online, then the window closed without the exit question.</summary>
    Friend Sub StopMain(ByVal disp As MainDisp)
        If (MonStat And &H8) <> 0 Then disp.Cmd_ONLINE_Click(disp.Cmd_ONLINE, EventArgs.Empty)
        disp.mTimer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        disp.Dispose()
    End Sub
End Module
