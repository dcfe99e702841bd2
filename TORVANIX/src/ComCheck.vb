' Finds a device on a serial port and exchanges framed read and write requests with it, storing
' each item's value in the shared DataRD and DataKB arrays. ComChk_NonC5 and ComChk_C5 scan COM
' ports, line settings and addresses until a reply decodes as success, and SetComChk checks the
' settings already chosen. Every exchange passes through SendDT, which serializes access on
' ObjLock, opens the port whenever ComStat bit &H1 is clear, and hands the reply to 通信ErrMk for a
' result code. Batch reads and writes use UseKmkChk to pick items and raise AllRdPrg for the
' progress bar, while 通常読取 polls one status item per call in a fixed cycle. The methods pass state
' to one another and to other forms through the ComStat, MonStat and OckStat bit flags and fields
' of OCK.
Imports System.Threading

Public Class ComCheck

    ''' <summary>
    ''' Carries the settings of the probe about to be sent, all as text. ComChk_NonC5 and ComChk_C5
    ''' raise it before each probe, and cStatus_Show handles it.
    ''' </summary>
    Friend Event cStatus(ByVal cProtocol As String, ByVal cPort As String, ByVal cSpeed As String, _
                         ByVal cDatabit As String, ByVal cParity As String, ByVal cStopbit As String, _
                         ByVal cAdr As String)

    ''' <summary>
    ''' Carries a progress value for the wait bar. The batch methods raise it once per item and
    ''' raise AdrNo when they finish or abort.
    ''' </summary>
    Friend Event AllRdPrg(ByVal cProgress As Short)

    ''' <summary>
    ''' Lock taken by SendDT and 通常読取 so that only one request uses the port at a time. Monitor
    ''' locks are reentrant, so 通常読取 can call SendDT while it already holds this lock.
    ''' </summary>
    Private ObjLock As Object = New Object

    ''' <summary>
    ''' Handles this class's own cStatus event. It copies the seven values into the labels of
    ''' SubDisp_WaitDisp.
    ''' </summary>
    Friend Sub cStatus_Show(ByVal cProtocol As String, ByVal cPort As String, ByVal cSpeed As String, _
                            ByVal cDatabit As String, ByVal cParity As String, ByVal cStopbit As String, _
                            ByVal cAdr As String) Handles Me.cStatus
        SubDisp_WaitDisp.Lbl_Protocol.Text = cProtocol
        SubDisp_WaitDisp.Lbl_Port.Text = cPort
        SubDisp_WaitDisp.Lbl_Speed.Text = cSpeed
        SubDisp_WaitDisp.Lbl_Databit.Text = cDatabit
        SubDisp_WaitDisp.Lbl_Parity.Text = cParity
        SubDisp_WaitDisp.Lbl_Stopbit.Text = cStopbit
        SubDisp_WaitDisp.Lbl_No.Text = cAdr
        ' Repaints at once because the scan loops run on the UI thread, and the labels would
        ' otherwise update only when DoEvents runs.
        SubDisp_WaitDisp.Refresh()
    End Sub

    ''' <summary>
    ''' Handles AllRdPrg by moving ReadDisp.WaitBar to the given value and repainting straight away.
    ''' </summary>
    Friend Sub AllRDPrg_Show(ByVal cProgress As Short) Handles Me.AllRdPrg
        ReadDisp.WaitBar.Value = cProgress
        ReadDisp.Refresh()
    End Sub

    ''' <summary>
    ''' Sends one read with the protocol fields already in OCK.Sdt and returns True only when
    ''' 通信ErrMk maps the reply to _OK. If the port cannot be opened, it returns False without
    ''' sending anything.
    ''' </summary>
    Friend Function SetComChk() As Boolean
        WCLCom.ComMsgCheck = True
        ' Closes any open port first so that the check works on a newly opened one.
        WCLCom.PortClose()
        If WCLCom.PortOpen Then
            Try
                ' Reads item "0000" with 2 tries, using the address, sub field, read command and
                ' data count left in OCK.Sdt by an earlier scan or setup.
                OCK.strRecv = SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, "0000", "", 2, OCK.Sdt.strDatanum)
            Catch ex As Exception
                ' Error numbers 8018 and 8021 lead to a beep, clearing of MonStat bit &H8, a
                ' message and Monitor_Idle. Any other error only clears ComStat bit &H1, so the
                ' next SendDT reopens the port.
                If Err.Number = 8018 OrElse Err.Number = 8021 Then
                    Beep()
                    MonStat = MonStat And &HFFFFFFF7
                    MsgBox(My.Resources.msg005 & vbCrLf & My.Resources.msg007, MsgBoxStyle.Critical, My.Resources.mbox008)
                    Monitor_Idle()
                Else
                    ComStat = ComStat And &HFFFFFFFE
                End If
            End Try
            WCLCom.PortClose()
            ' SendDT opens the port whenever ComStat bit &H1 is clear. Clearing the bit after
            ' closing keeps the flag in step with the port.
            ComStat = ComStat And &HFFFFFFFE
            ' The result stays in OCK.GetOK, and 通常読取 tests it at its cycle position 23.
            OCK.GetOK = 通信ErrMk(OCK.strRecv)
            If OCK.GetOK = Ecst._OK Then
                Return True
            End If
        Else
            ComStat = ComStat And &HFFFFFFFE
        End If
        Return False
    End Function

    ''' <summary>
    ''' Quick scan with the protocol fixed at 0 and the line at 9600 baud, 7 data bits, even parity
    ''' and 1 stop bit. It tries COM1 to COM8 at address 0 and returns True on the first reply that
    ''' starts with ACK.
    ''' </summary>
    Public Function ComChk_NonC5() As Boolean
        WCLCom.SelectProtocol = 0
        WCLCom.BaudRate = "9600"
        WCLCom.Pality = "EVEN"
        WCLCom.DataBit = "7"
        WCLCom.StopBit = "1"
        ' A 200 ms timeout and no send wait keep each probe short. The stored OCK.Com timing is
        ' put back only when a device is found.
        WCLCom.TimeOut = 200
        WCLCom.Sendwait = 0
        WCLCom.ComMsgCheck = True
        WCLCom.PortClose()
        Dim bFind As Boolean
        Dim sPort As String
        Dim nAdr As Byte = 0
        ' Address 0 becomes Chr(&H20), a space, which is the same address-to-character mapping
        ' ComChk_C5 uses for protocol 0.
        OCK.Com.SendAdr = Chr(&H20 + nAdr)
        bFind = False
        sPort = Nothing
        Dim iPort As Byte
        Try
            For iPort = 1 To 8
                ' Lets the UI handle events, including repaints, between ports.
                Application.DoEvents()
                WCLCom.PortClose()
                WCLCom.Port = "COM" & Format(iPort, "")
                If WCLCom.PortOpen Then
                    RaiseEvent cStatus("Shinko", "COM" & Format(iPort, ""), WCLCom.BaudRate, WCLCom.DataBit, WCLCom.Pality, WCLCom.StopBit, Format(nAdr, "00"))
                    Try
                        ' Sends blank sub and command fields with item "0000" and 3 tries.
                        OCK.strRecv = SendDT(OCK.Com.SendAdr, " ", " ", "0000", "", 3)
                    Catch exs As Exception
                        If Err.Number = 8018 OrElse Err.Number = 8021 Then
                            Beep()
                            MonStat = MonStat And &HFFFFFFF7
                            MsgBox(My.Resources.msg005 & vbCrLf & My.Resources.msg007, MsgBoxStyle.Critical, My.Resources.mbox008)
                            Monitor_Idle()
                        Else
                            ComStat = ComStat And &HFFFFFFFE
                            ' bFind is still False here, so an unexpected error ends the scan as
                            ' "not found".
                            Return bFind
                        End If
                    End Try
                    ' A reply starting with ASCII ACK (Chr(6)) counts as a device found on this
                    ' port.
                    If Left(OCK.strRecv, 1) = Chr(6) Then
                        bFind = True
                        WCLCom.TimeOut = OCK.Com.TimeOut
                        WCLCom.Sendwait = OCK.Com.Sendwait
                        WCLCom.PortClose()
                        ComStat = ComStat And &HFFFFFFFE
                        Return bFind
                    End If
                    sPort = WCLCom.Port
                Else
                    ' The port did not open, so its open flag is cleared and the next port is
                    ' tried.
                    ComStat = ComStat And &HFFFFFFFE
                End If
            Next
        Catch ex As Exception
            ' Any exception ends the scan. For error 8005 the Err state is also cleared.
            If Err.Number = 8005 Then
                Err.Clear()
            End If
        End Try
        WCLCom.PortClose()
        ' &HFFFFFFFA clears both ComStat bits &H1 and &H4.
        ComStat = ComStat And &HFFFFFFFA
        Return bFind
    End Function

    ''' <summary>
    ''' Full scan over protocols 0, 2 and 3, COM1 to COM8, three baud rates, data-bit and parity
    ''' pairs, 1 or 2 stop bits, and every address. It stops at the first valid reply. For protocols
    ''' 0 and 2 one port has 3×6×2 = 36 line settings, and for protocol 3 it has 18, each probed at
    ''' 95 addresses. That gives 8×95×(36+36+18) = 68,400 probes when nothing answers.
    ''' </summary>
    Public Function ComChk_C5() As Boolean
        Dim iAdr, iAdrStart, iAdrEnd As Short
        Dim bFind As Boolean
        Dim sPort As String
        Dim iPort, iBit, iProt, iSpeed, iStop As Short
        Dim sProtocol As String = ""
        ' Short timing is used for probing. Each exit path through the cancel or found checks puts
        ' back OCK.Com.TimeOut and Sendwait.
        WCLCom.TimeOut = 200
        WCLCom.Sendwait = 0
        WCLCom.ComMsgCheck = True
        bFind = False
        sPort = Nothing
        For iProt = 0 To 3
            ' Protocol 1 is never tried.
            If iProt <> 1 Then
                Select Case iProt
                    Case 0
                        sProtocol = "Shinko"
                        WCLCom.SelectProtocol = iProt
                        ' Protocol 0 uses addresses 0 to 94 with blank sub and command fields. The
                        ' Modbus variants below use addresses 1 to 95 with sub "00", read command
                        ' "03" and data count "0001".
                        iAdrStart = 0
                        iAdrEnd = 94
                        OCK.Sdt.strSub = " "
                        OCK.Sdt.strCommand.Read = " "
                        OCK.Sdt.strDatanum = ""
                        OCK.Sdt.strBytenum = ""
                    Case 2
                        sProtocol = "Modbus ASCII"
                        WCLCom.SelectProtocol = 2
                        iAdrStart = 1
                        iAdrEnd = 95
                        OCK.Sdt.strSub = "00"
                        OCK.Sdt.strCommand.Read = "03"
                        OCK.Sdt.strDatanum = "0001"
                        OCK.Sdt.strBytenum = ""
                    Case 3
                        sProtocol = "Modbus RTU"
                        WCLCom.SelectProtocol = 3
                        iAdrStart = 1
                        iAdrEnd = 95
                        OCK.Sdt.strSub = "00"
                        OCK.Sdt.strCommand.Read = "03"
                        OCK.Sdt.strDatanum = "0001"
                        OCK.Sdt.strBytenum = ""
                End Select
                For iPort = 1 To 8
                    WCLCom.PortClose()
                    WCLCom.Port = "COM" & Format(iPort, "")
                    For iSpeed = 0 To 2
                        Select Case iSpeed
                            Case 0
                                WCLCom.BaudRate = "9600"
                            Case 1
                                WCLCom.BaudRate = "19200"
                            Case 2
                                WCLCom.BaudRate = "38400"
                        End Select
                        For iBit = 0 To 5
                            ' Modbus RTU is tried only with 8 data bits: the even iBit values 0, 2
                            ' and 4 set 7 bits, so they are skipped for protocol 3.
                            If iProt = 3 Then
                                Select Case iBit
                                    Case 0, 2, 4
                                        Continue For
                                End Select
                            End If
                            ' Even iBit values give 7 data bits and odd values give 8, while iBit
                            ' \ 2 picks the parity: 0 gives EVEN, 1 gives ODD and 2 gives NONE.
                            Select Case iBit
                                Case 0
                                    WCLCom.DataBit = "7"
                                    WCLCom.Pality = "EVEN"
                                Case 2
                                    WCLCom.DataBit = "7"
                                    WCLCom.Pality = "ODD"
                                Case 4
                                    WCLCom.DataBit = "7"
                                    WCLCom.Pality = "NONE"
                                Case 1
                                    WCLCom.DataBit = "8"
                                    WCLCom.Pality = "EVEN"
                                Case 3
                                    WCLCom.DataBit = "8"
                                    WCLCom.Pality = "ODD"
                                Case 5
                                    WCLCom.DataBit = "8"
                                    WCLCom.Pality = "NONE"
                            End Select
                            For iStop = 1 To 2
                                ' Format(iStop, "") gives "1" or "2".
                                WCLCom.StopBit = Format(iStop, "")
                                If WCLCom.PortOpen Then
                                    For iAdr = iAdrStart To iAdrEnd
                                        Application.DoEvents()
                                        ' A cleared MonStat bit &H80 cancels the scan. The timing
                                        ' is restored, the port is closed and False is returned.
                                        If (MonStat And &H80) = 0 Then
                                            bFind = False
                                            WCLCom.TimeOut = OCK.Com.TimeOut
                                            WCLCom.Sendwait = OCK.Com.Sendwait
                                            WCLCom.PortClose()
                                            ComStat = ComStat And &HFFFFFFFE
                                            Return bFind
                                        End If
                                        Select Case iProt
                                            Case 0
                                                ' Protocol 0 encodes the address as one character:
                                                ' for example, address 5 gives Chr(&H25). Modbus
                                                ' uses two hex digits, so address 10 gives "0A" and
                                                ' 95 gives "5F".
                                                OCK.Com.SendAdr = Chr(&H20 + iAdr)
                                            Case 2, 3
                                                OCK.Com.SendAdr = Right("00" & Hex(iAdr), 2)
                                        End Select
                                        RaiseEvent cStatus(sProtocol, "COM" & Format(iPort, ""), WCLCom.BaudRate, WCLCom.DataBit, WCLCom.Pality, WCLCom.StopBit, Format(iAdr, "00"))
                                        Try
                                            ' Reads item "0000" with 3 tries, using the fields set
                                            ' for the protocol above.
                                            OCK.strRecv = SendDT(OCK.Com.SendAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, "0000", "", 3, OCK.Sdt.strDatanum)
                                        Catch exs As Exception
                                            If Err.Number = 8018 OrElse Err.Number = 8021 Then
                                                Beep()
                                                MonStat = MonStat And &HFFFFFFF7
                                                MsgBox(My.Resources.msg005 & vbCrLf & My.Resources.msg007, MsgBoxStyle.Critical, My.Resources.mbox008)
                                                Monitor_Idle()
                                            Else
                                                ComStat = ComStat And &HFFFFFFFE
                                                Return bFind
                                            End If
                                        End Try
                                        ' Protocol 0 needs a leading ACK. Modbus ASCII needs "03"
                                        ' at characters 4–5 and RTU needs it at characters 3–4,
                                        ' which echoes the read command "03" that was sent.
                                        Select Case iProt
                                            Case 0
                                                If Left(OCK.strRecv, 1) = Chr(6) Then
                                                    bFind = True
                                                End If
                                            Case 2
                                                If Mid(OCK.strRecv, 4, 2) = "03" Then
                                                    bFind = True
                                                End If
                                            Case 3
                                                If Mid(OCK.strRecv, 3, 2) = "03" Then
                                                    bFind = True
                                                End If
                                        End Select
                                        ' On a match the line settings stay in WCLCom for the
                                        ' caller. The stored timing is restored, and the port is
                                        ' closed with its open flag cleared.
                                        If bFind Then
                                            WCLCom.TimeOut = OCK.Com.TimeOut
                                            WCLCom.Sendwait = OCK.Com.Sendwait
                                            WCLCom.PortClose()
                                            ComStat = ComStat And &HFFFFFFFE
                                            Return bFind
                                        End If
                                        sPort = WCLCom.Port
                                    Next
                                Else
                                    ' The port did not open with these settings. The status is
                                    ' still shown and the cancel flag checked before the next
                                    ' stop-bit setting.
                                    Application.DoEvents()
                                    RaiseEvent cStatus(sProtocol, "COM" & Format(iPort, ""), WCLCom.BaudRate, WCLCom.DataBit, WCLCom.Pality, WCLCom.StopBit, Format(iAdr, "00"))
                                    If (MonStat And &H80) = 0 Then
                                        bFind = False
                                        WCLCom.TimeOut = OCK.Com.TimeOut
                                        WCLCom.Sendwait = OCK.Com.Sendwait
                                        Return bFind
                                    End If
                                    ' Clears ComStat bits &H1 and &H4.
                                    ComStat = ComStat And &HFFFFFFFA
                                End If
                            Next
                        Next
                    Next
                Next
            End If
        Next
        WCLCom.PortClose()
        ComStat = ComStat And &HFFFFFFFA
        Return bFind
    End Function

    ''' <summary>
    ''' Sends one request through WCLCom.RWcomm and returns the raw reply, or "" when the port
    ''' cannot be opened or an error occurs. If the lock is not free within 100 ms, it returns ""
    ''' and sets OCK.Sdt.RDFail, so callers such as 通常読取 can tell a busy port from a failed
    ''' exchange.
    ''' </summary>
    Public Function SendDT(ByVal sAdr As String, ByVal sSub As String, ByVal sCmd As String, ByVal sKmk As String, _
                           Optional ByVal sData As String = "", Optional ByVal Rtry As Short = 1, _
                           Optional ByVal Dtnum As String = "", Optional ByVal Bnum As String = "") As String
        If Monitor.TryEnter(ObjLock, 100) Then
            ' RDFail is reset on every locked call, so it always describes the latest attempt.
            OCK.Sdt.RDFail = False
            SendDT = ""
            ' The port is opened only when ComStat bit &H1 is clear. A successful open sets the
            ' bit so later calls skip the reopen.
            If (ComStat And &H1) = 0 Then
                WCLCom.PortClose()
                If WCLCom.PortOpen Then
                    ComStat = ComStat Or &H1
                Else
                    ComStat = ComStat And &HFFFFFFFE
                    ' The lock is released by hand here because this exit comes before the Try
                    ' whose Finally would release it.
                    Monitor.Exit(ObjLock)
                    Exit Function
                End If
            End If
            ' Both buffers are emptied so that leftover bytes from an earlier exchange cannot be
            ' read as this reply.
            WCLCom.RecvBufClear()
            WCLCom.SendBufClear()
            WCLCom.EventsCheck = False

            Try
                SendDT = WCLCom.RWcomm(sAdr, sSub, sCmd, sKmk, sData, Rtry, Dtnum, Bnum)
            Catch ex As Exception
                ' Only error 8021 gets the message and Monitor_Idle. The function then returns "",
                ' because SendDT was set to "" before RWcomm threw.
                If Err.Number = 8021 Then
                    Beep()
                    MonStat = MonStat And &HFFFFFFF7
                    MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                    Monitor_Idle()
                Else
                    ' Clears the open flag so the next call reopens the port. Finally still runs
                    ' after Exit Function, so the lock is released.
                    ComStat = ComStat And &HFFFFFFFE
                    SendDT = ""
                    Exit Function
                End If
            Finally
                Monitor.Exit(ObjLock)
            End Try
        Else
            ' The lock was held elsewhere for the whole 100 ms, so no request was sent.
            OCK.Sdt.RDFail = True
            SendDT = ""
        End If
    End Function

    ''' <summary>
    ''' Reads items 155 and 156 into OPUSENew and SETTYPENew. If either read fails, it returns False
    ''' at once and leaves ComStat bit &amp;H40 set.
    ''' </summary>
    Public Function OptionChk() As Boolean
        Dim nData As Short
        Dim iKmk As Short
        For iKmk = 155 To 156
            OCK.Sdt.strKoumoku = Com_Kmk(iKmk)
            OCK.strRecv = SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
            OCK.GetOK = 通信ErrMk(OCK.strRecv)
            If OCK.GetOK = Ecst._OK Then
                ComStat = ComStat And &HFFFFFFBF
                ' The reply's data field is hex text, so "&H" is prefixed before Val converts it.
                nData = Val("&H" & WCLCom.GetNData(OCK.strRecv))
                Select Case iKmk
                    Case 155
                        OPUSENew = nData
                    Case 156
                        SETTYPENew = nData
                End Select
            Else
                ComStat = ComStat Or &H40
                Return False
            End If
        Next
        ' When either new value differs from the copy in DataRD, OckStat bit &H10 and MonStat bit
        ' &H400 are set. DataRD itself is not updated here.
        If OPUSENew <> DataRD(155) OrElse SETTYPENew <> DataRD(156) Then
            OckStat = OckStat Or &H10
            MonStat = MonStat Or &H400
        End If
        Return True
    End Function

    ''' <summary>
    ''' Decides whether item nCom belongs to the batch chosen by Kmkc. Most groups list items as
    ''' offsets from the base item sCom. A Case with no body keeps the current result, and
    ''' conditions can turn it off. WRChk is True when 全項設定 writes and False when AllData_RD reads.
    ''' In every group except _OneKmk, AdrNo + 1 is listed as accepted, which is how the batch loops
    ''' reach their end marker.
    ''' </summary>
    Public Function UseKmkChk(ByVal nCom As Short, Optional ByVal sCom As Short = 0, Optional ByVal Kmkc As KmkR = KmkR._全読, Optional ByVal WRChk As Boolean = False) As Boolean
        UseKmkChk = True
        Select Case Kmkc
            ' Periodic set: items 140 to 153, 164 and 165, plus the end marker.
            Case KmkR._通常読
                UseKmkChk = True
                Select Case nCom
                    Case 140 To 153
                    Case 164, 165
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' Input group. For sCom 22 it accepts 22–24, 1, 14, 11, 20, 56, 6, and 15–17 only when
            ' WCLVer is at least 3. It also accepts 57 and 58 from version-revision 204, 123, 124
            ' and 133 only for sCom 22, and 127 and 128 only while DataRD(126) is 1 or less.
            Case KmkR._入力読
                Select Case nCom
                    Case sCom, sCom + 1, sCom + 2, sCom - 21, sCom - 8
                    Case sCom - 7, sCom - 6, sCom - 5
                        If WCLVer < 3 Then UseKmkChk = False
                    Case sCom - 11, sCom - 2
                    Case sCom + 35, sCom + 36
                        ' WCLVer * 100 + WCLRev combines version and revision: version 2 revision
                        ' 3 gives 203 and is excluded, while version 2 revision 4 gives 204 and is
                        ' kept.
                        If WCLVer * 100 + WCLRev < 204 Then UseKmkChk = False
                    Case sCom + 34, sCom - 16
                    Case sCom + 101, sCom + 102, sCom + 111
                        If sCom <> 22 Then UseKmkChk = False
                    Case sCom + 105, sCom + 106
                        If DataRD(126) > 1 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 23 this gives items 23, 1 and 133. For sCom 84 it gives 84 and 62, because
            ' the +110 item is kept only for sCom 23.
            Case KmkR._ス上読
                Select Case nCom
                    Case sCom, sCom - 22
                    Case sCom + 110
                        If sCom <> 23 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 24 this gives items 24, 1 and 133. For sCom 85 it gives 85 and 62.
            Case KmkR._ス下読
                Select Case nCom
                    Case sCom, sCom - 23
                    Case sCom + 109
                        If sCom <> 24 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' Each of the four 警 groups takes sCom and sCom - 25: for example, 39 and 14, or 100
            ' and 75.
            Case KmkR._警1読
                Select Case nCom
                    Case sCom, sCom - 25
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            Case KmkR._警2読
                Select Case nCom
                    Case sCom, sCom - 25
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            Case KmkR._警3読
                Select Case nCom
                    Case sCom, sCom - 25
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            Case KmkR._警4読
                Select Case nCom
                    Case sCom, sCom - 25
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 29 this gives 29 and 38, plus 4 only while DataRD(3) is not zero. For sCom
            ' 90 it gives 90, 99 and 65, which depends on DataRD(64).
            Case KmkR._出上限
                Select Case nCom
                    Case sCom
                    Case sCom - 25
                        If DataRD(sCom - 26) = 0 Then UseKmkChk = False
                    Case sCom + 9
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 30 this gives 30 and 38, plus 4 only while DataRD(3) is not zero.
            Case KmkR._出下限
                Select Case nCom
                    Case sCom
                    Case sCom - 26
                        If DataRD(sCom - 27) = 0 Then UseKmkChk = False
                    Case sCom + 8
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 3 this gives 3, 4 when DataRD(3) is not zero, and 143. For sCom 64 it gives
            ' 64, 65 when DataRD(64) is not zero, and 150.
            Case KmkR._自動手動
                Select Case nCom
                    Case sCom
                    Case sCom + 1
                        If DataRD(sCom) = 0 Then UseKmkChk = False
                    Case 143
                        If sCom <> 3 Then UseKmkChk = False
                    Case 150
                        If sCom <> 64 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' For sCom 126 this gives 126–128 and 11, plus 57 and 58 only from version-revision
            ' 204.
            Case KmkR._伝送読
                Select Case nCom
                    Case sCom, sCom + 1, sCom + 2
                    Case 11
                    Case 57, 58
                        If WCLVer * 100 + WCLRev < 204 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' sCom is 5 or 66. Items below 61 are checked against OCK.PID1 and UDS1, and the rest
            ' against PID2 and UDS2.
            Case KmkR._PID読
                Select Case nCom
                    Case sCom
                        If nCom < 61 Then
                            If OCK.PID1 = Ecst._OK OrElse OCK.PID1 = Ecst._非存在項目 Then UseKmkChk = False
                        Else
                            If OCK.PID2 = Ecst._OK OrElse OCK.PID2 = Ecst._非存在項目 Then UseKmkChk = False
                        End If
                    Case sCom + 1
                    Case sCom + 3 To sCom + 5
                    Case sCom + 7
                    ' sCom + 2 and sCom + 8 are kept only for CH1 and only while OckStat bit &H1
                    ' is clear. For example, 7 and 13 are kept, but 68 and 74 are not.
                    Case sCom + 2, sCom + 8
                        If nCom > 60 Then
                            UseKmkChk = False
                        ElseIf (OckStat And &H2) <> 0 Then
                            UseKmkChk = False
                        End If
                    ' Item 56 or 117 is kept only when the PID state is _設定できない and センサ lies
                    ' outside 30 to 35.
                    Case sCom + 51
                        If nCom < 61 Then
                            If OCK.PID1 <> Ecst._設定できない OrElse (29 < OCK.UDS1.センサ AndAlso OCK.UDS1.センサ < 36) Then UseKmkChk = False
                        Else
                            If OCK.PID2 <> Ecst._設定できない OrElse (29 < OCK.UDS2.センサ AndAlso OCK.UDS2.センサ < 36) Then UseKmkChk = False
                        End If
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' Fixed CH1 list with version gates. Item 60 also needs MINPBLK1 bit &H10.
            Case KmkR._CH1読
                Select Case nCom
                    Case 1 To 13
                    Case 14, 39, 43, 47
                    Case 18 To 38
                    Case 53 To 56
                    Case 57, 58
                        If WCLVer * 100 + WCLRev < 204 Then UseKmkChk = False
                    Case 60
                        If (MINPBLK1 And &H10) = 0 Then UseKmkChk = False
                    Case 15 To 17, 40 To 42, 44 To 46, 48 To 50
                        If WCLVer < 3 Then UseKmkChk = False
                    Case 140 To 153
                    Case 164, 165
                        If WCLVer < 3 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' Fixed CH2 list with the same kinds of version gates as CH1.
            Case KmkR._CH2読
                Select Case nCom
                    Case 62 To 67
                    Case 69 To 73
                    Case 75, 100, 104, 108
                    Case 79 To 92
                    Case 98, 99
                    Case 114 To 117
                    Case 118, 119
                        If WCLVer * 100 + WCLRev < 204 Then UseKmkChk = False
                    Case 76 To 78, 101 To 103, 105 To 107, 109 To 111
                        If WCLVer < 3 Then UseKmkChk = False
                    Case 140 To 153
                    Case 164, 165
                        If WCLVer < 3 Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' Items 155 to 157 are never included. When writing, 51, 52, 112, 113, 143, 150, 164
            ' and 165 are also left out.
            Case KmkR._オプション
                Select Case nCom
                    Case 51, 52, 112, 113
                        If WRChk OrElse WCLVer < 3 Then UseKmkChk = False
                    Case 143, 150
                        If WRChk Then UseKmkChk = False
                    Case 155, 156, 157
                        UseKmkChk = False
                    Case 158 To 163
                    Case 164, 165
                        If WCLVer < 3 OrElse WRChk Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            Case KmkR._ブロック
                Select Case nCom
                    Case 55, 83, 116, 126
                    Case 143, 150
                        If WRChk Then UseKmkChk = False
                    Case 155, 156, 157
                        UseKmkChk = False
                    Case 158 To 163
                    Case 164, 165
                        If WCLVer < 3 OrElse WRChk Then UseKmkChk = False
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = False
                        Exit Function
                End Select
            ' This group starts from False. Listed cases with no body, such as 59, 61, 68, 74,
            ' 93–97, 120 and 166–169, stay excluded, while any unlisted item falls to Case Else
            ' and is included.
            Case KmkR._全読
                UseKmkChk = False
                Select Case nCom
                    Case 2 To 4, 63 To 65
                        ' Items 2–4 and 63–65 are always read, but they are written only while
                        ' OckStat bit &H1 is clear.
                        If WRChk Then
                            If (OckStat And &H1) = 0 Then
                                UseKmkChk = True
                            End If
                        Else
                            UseKmkChk = True
                        End If
                    Case 57, 58, 118, 119
                        If WCLVer * 100 + WCLRev > 203 Then UseKmkChk = True
                    Case 59, 61
                    Case 60
                        If (MINPBLK1 And &H10) <> 0 Then UseKmkChk = True
                    Case 68, 74
                    Case 93 To 97
                    Case 120
                    Case 139
                        UseKmkChk = False
                    ' Status items 140–157, 164, 165 and 0 are read but never written.
                    Case 140 To 157, 164, 165, 0
                        If Not WRChk Then UseKmkChk = True
                    ' When writing, items 5 and 66 need both of their channel's first two data
                    ' items to be zero. Otherwise the False set at the top stays. For example,
                    ' DataRD(2) = 1 leaves item 5 unwritten.
                    Case 5, 66
                        If WRChk Then
                            If nCom < 61 Then
                                If DataRD(2) = 0 And DataRD(3) = 0 Then
                                    If BtnVisible(nCom) Then
                                        If (OckStat And &H1) <> 0 Then
                                            UseKmkChk = False
                                        ElseIf OCK.PID1 <> Ecst._OK AndAlso OCK.PID1 <> Ecst._非存在項目 Then
                                            UseKmkChk = True
                                        Else
                                            UseKmkChk = False
                                        End If
                                    Else
                                        UseKmkChk = False
                                    End If
                                End If
                            Else
                                If DataRD(63) = 0 And DataRD(64) = 0 Then
                                    If BtnVisible(nCom) Then
                                        If (OckStat And &H1) <> 0 Then
                                            UseKmkChk = False
                                        ElseIf OCK.PID2 <> Ecst._OK AndAlso OCK.PID2 <> Ecst._非存在項目 Then
                                            UseKmkChk = True
                                        Else
                                            UseKmkChk = False
                                        End If
                                    Else
                                        UseKmkChk = False
                                    End If
                                End If
                            End If
                        Else
                            UseKmkChk = True
                        End If
                    Case 56
                        If WRChk Then
                            ' Item 56 is written only when it is shown, PID1 is _設定できない and
                            ' UDS1.センサ is outside 30 to 35. It is always read.
                            If Not BtnVisible(nCom) OrElse OCK.PID1 <> Ecst._設定できない OrElse (29 < OCK.UDS1.センサ AndAlso OCK.UDS1.センサ < 36) Then
                                UseKmkChk = False
                            Else
                                UseKmkChk = True
                            End If
                        Else
                            UseKmkChk = True
                        End If
                    Case 117
                        If WRChk Then
                            If Not BtnVisible(nCom) OrElse OCK.PID2 <> Ecst._設定できない OrElse (29 < OCK.UDS2.センサ AndAlso OCK.UDS2.センサ < 36) Then
                                UseKmkChk = False
                            Else
                                UseKmkChk = True
                            End If
                        Else
                            UseKmkChk = True
                        End If
                    Case 166 To 169
                    Case AdrNo + 1
                        UseKmkChk = True
                    Case Else
                        UseKmkChk = True
                End Select
                ' Applies after the Select: a write also needs the item's button to be visible
                ' whenever MainDisp.btnChk reports it.
                If MainDisp.btnChk(nCom) Then
                    If WRChk AndAlso Not BtnVisible(nCom) Then UseKmkChk = False
                End If
                ' tDENSO_chflag forces items 126–128 into the batch, overriding every earlier
                ' result.
                Select Case nCom
                    Case 126, 127, 128
                        If tDENSO_chflag Then UseKmkChk = True
                End Select
                ' For PRSRD other than 1655 with WCLVer 2 or lower, this second list decides the
                ' result again and excludes any unlisted item. The first matching Case wins, so
                ' 155–157 hit the empty 155 To 163 case and skip the write test under 140 To 157.
                ' This list names AdrNo, not AdrNo + 1.
                If PRSRD <> 1655 AndAlso WCLVer <= 2 Then
                    Select Case nCom
                        Case 1 To 13
                        Case 14, 39, 43, 47
                        Case 18 To 38
                        Case 53 To 58
                        Case 60
                            If (MINPBLK1 And &H10) = 0 Then UseKmkChk = False
                        Case 62 To 67
                        Case 69 To 73
                        Case 75, 100, 104, 108
                        Case 79 To 92
                        Case 98, 99
                        Case 114 To 119
                        Case 121 To 138
                        Case 155 To 163
                        Case 140 To 157, 0
                            If WRChk Then UseKmkChk = False
                        Case AdrNo
                            UseKmkChk = True
                        Case 139
                            UseKmkChk = False
                        Case Else
                            UseKmkChk = False
                    End Select
                    If MainDisp.btnChk(nCom) Then
                        If WRChk AndAlso Not BtnVisible(nCom) Then UseKmkChk = False
                    End If
                End If
            ' Single item: only sCom is accepted, with AdrNo also accepted as the end item.
            Case KmkR._OneKmk
                If nCom <> sCom Then UseKmkChk = False
                If nCom = AdrNo Then UseKmkChk = True
        End Select
    End Function

    ''' <summary>
    ''' Runs one or both phases: cmdNo 0 runs both, 1 only the first and 2 only the second. The
    ''' first phase sends a fixed "P" request, and the second reads one item with command "a" and
    ''' switches the request fields according to bit &amp;H40 of the reply.
    ''' </summary>
    Friend Sub USBPWRChk(Optional ByVal cmdNo As Integer = 0)
        Dim nData As Short
        Dim sw1 As Integer
        Dim kCode As String

        If cmdNo = 0 OrElse cmdNo = 1 Then
            Try
                ' Phase 1 always uses protocol 0 at 9600 baud, 7 data bits, even parity and 1 stop
                ' bit on the stored port.
                LoadComSet(0, OCK.Com.Port, "9600", "EVEN", "7", "1", 100, 0)
                WCLCom.PortClose()
                ComStat = ComStat And &HFFFFFFFE
                ' A 30 ms timeout keeps this request short. The Finally puts back OCK.Com.TimeOut
                ' even if something throws.
                WCLCom.TimeOut = 30
                If WCLCom.PortOpen Then
                    ' Bit &H1 was cleared just above, so SendDT closes and reopens the port before
                    ' sending "P" with data "5963" and one try. The reply goes to OCK.strSend, not
                    ' strRecv.
                    OCK.strSend = SendDT(" ", " ", "P", "0000", "5963", 1)
                    ComStat = ComStat Or 1
                End If
            Finally
                WCLCom.TimeOut = OCK.Com.TimeOut
            End Try
            If cmdNo = 1 Then Exit Sub
        End If
        If cmdNo = 0 OrElse cmdNo = 2 Then
            WCLCom.ComMsgCheck = True

            ' The item code read in phase 2 depends on PRSRD, WCLVer and, for version 3, WCLRev.
            If PRSRD = 1655 Then
                kCode = "0990"
            Else
                Select Case WCLVer
                    Case "1"
                        kCode = "0913"
                    Case "2"
                        kCode = "0923"
                    Case "3"
                        ' Right(WCLRev, 2) is read as hex: for example, WCLRev 8 gives 8 and so
                        ' "0980", while 4 or 5 gives "097E".
                        kCode = Val("&H" & Right(WCLRev, 2))
                        If kCode = 0 Or kCode = 1 Or kCode = 2 Then
                            kCode = "0976"
                        ElseIf kCode = 4 Or kCode = 5 Then
                            kCode = "097E"
                        ElseIf kCode = 8 Then
                            kCode = "0980"
                        Else
                            kCode = "0990"
                        End If
                    Case Else
                        kCode = "0990"
                End Select
            End If
            Try
                ' While ComStat bit &H80 is clear, the port is reset to the fixed phase-1 settings
                ' before the read.
                If (ComStat And &H80) = 0 Then
                    LoadComSet(0, OCK.Com.Port, "9600", "EVEN", "7", "1", 100, 0)
                    WCLCom.PortClose()
                    ComStat = ComStat And &HFFFFFFFE
                    If WCLCom.PortOpen Then ComStat = ComStat Or 1
                End If
                WCLCom.TimeOut = 100
                ' Reads item kCode with command "a", blank address and sub fields, and the default
                ' single try.
                OCK.strRecv = SendDT(" ", " ", "a", kCode)

                sw1 = 通信ErrMk(OCK.strRecv)
                ' _設定できない sets OckStat bit &H400, which makes 通常読取 skip its reads until a
                ' later check clears it.
                If sw1 = Ecst._設定できない Then
                    OckStat = OckStat Or &H400
                    Exit Sub
                Else
                    OckStat = OckStat And &HFFFFFBFF
                End If
                If sw1 = Ecst._OK Then
                    nData = Val("&H" & WCLCom.GetNData(OCK.strRecv))

                    ' Bit &H40 of the reply data decides OckStat bit &H1. For example, nData
                    ' &H0040 sets it and &H0000 clears it.
                    OckStat = CShort(IIf((nData And &H40) = &H40, OckStat Or &H1, OckStat And &HFFFFFFFE))

                    OCK.Sdt.strAdr = CStr(IIf((OckStat And &H1) <> 0, " ", OCK.Com.SendAdr))
                    ' With bit &H1 set, later requests use a blank address, sub field and read
                    ' command, and "P" for writes.
                    If (OckStat And &H1) <> 0 Then
                        OCK.Sdt.strSub = " "
                        OCK.Sdt.strCommand.Read = " "
                        OCK.Sdt.strCommand.Write = "P"
                        OCK.Sdt.strDatanum = ""
                        OCK.Sdt.strBytenum = ""
                        OCK.Sdt.strAdr = " "
                    ElseIf (ComStat And &H80) = 0 Then
                        LoadComSet(0, OCK.Com.Port, "9600", "EVEN", "7", "1", _
                                   OCK.Com.TimeOut, OCK.Com.Sendwait)
                        Com2OCK()
                        Protocol_Update(False)
                        OCK.Com.SendAdr = " "
                        OCK.Sdt.strAdr = OCK.Com.SendAdr
                        Call SaveComSet()
                        WCLCom.PortOpen()
                    End If
                ElseIf (ComStat And &H80) = 0 Then
                    OckStat = OckStat And &HFFFFFFFE
                    Call LoadComSet(OCK.Com.Protocol, OCK.Com.Port, OCK.Com.Speed, OCK.Com.Parity, _
                                    OCK.Com.Databit, OCK.Com.Stopbit, OCK.Com.TimeOut, OCK.Com.Sendwait)
                    Call Protocol_Update(False)
                    WCLCom.PortOpen()
                End If
            Catch ex As Exception
            Finally
                WCLCom.TimeOut = OCK.Com.TimeOut
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the hex text SendDT to item iKmk and, when RDChk is set, reads the item back into
    ''' DataRD. It returns True only when the write reply decodes as _OK. The parameter named SendDT
    ''' hides this class's method, so both requests go through Sendcomm.SendDT.
    ''' </summary>
    Friend Function 一項設定(ByVal iKmk As Short, ByVal SendDT As String, Optional ByVal RDChk As Boolean = True) As Boolean
        一項設定 = False
        ' Items 22 and 83 get an 800 ms timeout for the write. The Finally below restores the
        ' stored timeout for them even on error.
        If iKmk = 22 OrElse iKmk = 83 Then
            WCLCom.TimeOut = 800
        End If
        OCK.Sdt.strKoumoku = Com_Kmk(iKmk)
        Try
            OCK.strRecv = Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Write, OCK.Sdt.strKoumoku, SendDT, 1, OCK.Sdt.strDatanum)
        Catch exs As Exception
            If Err.Number = 8018 OrElse Err.Number = 8021 Then
                Beep()
                MonStat = MonStat And &HFFFFFFF7
                MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                Monitor_Idle()
            Else
                ComStat = ComStat And &HFFFFFFFE
                Exit Function
            End If
        Finally
            If iKmk = 22 OrElse iKmk = 83 Then
                WCLCom.TimeOut = OCK.Com.TimeOut
            End If
        End Try
        OCK.GetOK = 通信ErrMk(OCK.strRecv)
        If OCK.GetOK = Ecst._OK Then
            ComStat = ComStat And &HFFFFFFBF
            ' Item 139 is never read back, even with RDChk set.
            If RDChk AndAlso iKmk <> 139 Then
                Try
                    OCK.strRecv = Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
                Catch exs As Exception
                    If Err.Number = 8018 OrElse Err.Number = 8021 Then
                        Beep()
                        MonStat = MonStat And &HFFFFFFF7
                        MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                        Monitor_Idle()
                    Else
                        ComStat = ComStat And &HFFFFFFFE
                        Exit Function
                    End If
                End Try
                OCK.GetOK = 通信ErrMk(OCK.strRecv)
                If OCK.GetOK = Ecst._OK Then
                    DataRD(iKmk) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
                Else
                    ' A failed read-back sets ComStat bit &H40, but the function still returns
                    ' True because the write itself succeeded.
                    ComStat = ComStat Or &H40
                End If
            End If
            一項設定 = True
        ElseIf OCK.GetOK >= 1 Then
            Dim sMsg As String = Nothing
            Dim Ckoumoku As String = Nothing
            Dim Csyosai As String = Nothing
            ' The device error code picks a message resource: for example, GetOK 2 gives nMsgNo
            ' 441 and the string "msg441".
            Dim nMsgNo As Short = OCK.GetOK - 1 + 440
            ' Of the items above 138, only 158 to 163 are reported, and only the first failure
            ' while OckStat bit &H800 is clear. The bit then suppresses later ones until 全項設定
            ' clears it.
            If iKmk > 138 Then
                If iKmk <= 157 OrElse iKmk >= 164 Then Exit Function
                If (OckStat And &H800) <> 0 Then Exit Function
                Ckoumoku = My.Resources.msg453
                With My.Resources.ResourceManager
                    Csyosai = .GetString("msg" & Format(nMsgNo, "000"))
                End With
                OckStat = OckStat Or &H800
            Else
                ' Items up to 138 are named by their button text. The message gets a CH1 prefix
                ' below 61, CH2 below 120 and CH1,CH2 otherwise.
                Ckoumoku = MainDisp.BtnSets(iKmk).Text
                With My.Resources.ResourceManager
                    Csyosai = .GetString("msg" & Format(nMsgNo, "000"))
                End With
                sMsg = Ckoumoku & " (" & Csyosai & ")"
                If iKmk < 61 Then
                    sMsg = "CH1: " & sMsg
                ElseIf iKmk < 120 Then
                    sMsg = "CH2: " & sMsg
                Else
                    sMsg = "CH1,CH2: " & sMsg
                End If
                ' Each reported failure adds six entries to rptWriteMsg: item number, name,
                ' formatted written value, current label text, error text and channel.
                rptWriteMsg.Add(iKmk.ToString)
                rptWriteMsg.Add(Ckoumoku)
                rptWriteMsg.Add(MakeText(iKmk, CShort(Val("&H" & SendDT)), False))
                rptWriteMsg.Add(MainDisp.LblTs(iKmk).Text)
                rptWriteMsg.Add(Csyosai)
                If iKmk < 61 Then
                    rptWriteMsg.Add("CH1")
                ElseIf iKmk < 120 Then
                    rptWriteMsg.Add("CH2")
                Else
                    rptWriteMsg.Add("CH1,CH2")
                End If
            End If
            ' Once bit &H800 is set, every later failure in the batch shows the general
            ' msg450/msg451 box instead of the item message. MonStat bits &H30 are cleared first
            ' and set again when the box returns Ok.
            If (OckStat And &H800) <> 0 Then
                MonStat = MonStat And &HFFFFFFCF
                If MsgBox(My.Resources.msg450 & vbCrLf & My.Resources.msg451, MsgBoxStyle.Critical, My.Resources.msg449) = MsgBoxResult.Ok Then
                    MonStat = MonStat Or &H30
                End If
            Else
                MonStat = MonStat And &HFFFFFFCF
                If MsgBox(My.Resources.msg446 & vbCrLf & vbCrLf & sMsg, MsgBoxStyle.Critical, My.Resources.msg449) = MsgBoxResult.Ok Then
                    MonStat = MonStat Or &H30
                End If
            End If
            ' Sets ComStat bits &H200 and &H40.
            ComStat = ComStat Or &H240
        Else
            一項設定 = False
        End If
    End Function

    ''' <summary>
    ''' Maps a raw reply to a result code for the protocol now selected. 0 is success, 6 is no
    ''' reply, 99 is an unknown header or error code, and anything else is an Ecst error kind.
    ''' </summary>
    Friend Function 通信ErrMk(ByVal RecDT As String) As Integer
        Dim sCode, sHead As String
        ' Holds five two-character error codes back to back. The position of a code in this string
        ' selects its Ecst value in Choose.
        Dim sErrTbl As String = "0102031112"
        Dim iPos As UShort
        Select Case WCLCom.SelectProtocol
            Case 0
                ' For protocol 0 the first character is the header: empty or ESC means no reply,
                ' ACK means success and NAK carries a code in the third character.
                sHead = Left(RecDT, 1)
                Select Case sHead
                    Case "", Chr(&H1B)
                        Return 6
                    Case Chr(6)
                        Return 0
                    Case Chr(&H15)
                        sCode = RecDT.Substring(2, 1)
                        ' Choose is 1-based, so NAK code "1" gives _非存在機能 and "5" gives
                        ' _キー操作中. Choose gives Nothing for any other code, which is 99.
                        Return If(Choose(CShort(sCode), Ecst._非存在機能, Ecst._非存在項目, Ecst._設定範囲外, Ecst._設定できない, Ecst._キー操作中), 99)
                    Case Else
                        Return 99
                End Select
            Case 2
                ' Mid is 1-based, so Modbus ASCII takes the function code from characters 4–5.
                ' Substring(5, 2) is 0-based and takes the two characters just after it.
                sHead = Mid(RecDT, 4, 2)
                Select Case sHead
                    Case "", " "
                        Return 6
                    Case "03", "06"
                        Return 0
                    Case "83", "86"
                        sCode = RecDT.Substring(5, 2)
                        ' Each two-character exception code sits at an even offset in sErrTbl,
                        ' so (IndexOf + 2) / 2 gives its 1-based position for Choose. For
                        ' example, "01" at offset 0 gives 1, "03" at offset 4 gives 3 and "12"
                        ' at offset 8 gives 5. A code not in the table gives Nothing, which is 99.
                        iPos = (sErrTbl.IndexOf(sCode) + 2) / 2
                        Return If(Choose(iPos, Ecst._非存在機能, Ecst._非存在項目, Ecst._設定範囲外, Ecst._設定できない, Ecst._キー操作中), 99)
                    Case Else
                        Return 99
                End Select
            Case 3
                ' Modbus RTU has its function code one position earlier, at characters 3–4, so the
                ' exception code is read with Substring(4, 2).
                sHead = Mid(RecDT, 3, 2)
                Select Case sHead
                    Case "", " "
                        Return 6
                    Case "03", "06"
                        Return 0
                    Case "83", "86"
                        sCode = RecDT.Substring(4, 2)
                        iPos = (sErrTbl.IndexOf(sCode) + 2) / 2
                        Return If(Choose(iPos, Ecst._非存在機能, Ecst._非存在項目, Ecst._設定範囲外, Ecst._設定できない, Ecst._キー操作中), 99)
                    Case Else
                        Return 99
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Writes the items chosen by sKmk from DataRD back to the device, in the order given by
    ''' Com_Wrn, without reading them back. sKmk 201–204 pick the CH1, CH2, option or block group, 0
    ''' picks every item, and any other value is treated as a single item number.
    ''' </summary>
    Friend Sub 全項設定(Optional ByVal sKmk As Short = 0)
        Dim icnt As Short
        Application.UseWaitCursor = True
        Try
            Dim KmkKb As KmkR
            Dim i As Short
            Select Case sKmk
                Case 201
                    KmkKb = KmkR._CH1読
                Case 202
                    KmkKb = KmkR._CH2読
                Case 203
                    KmkKb = KmkR._オプション
                Case 204
                    KmkKb = KmkR._ブロック
                Case 0
                    KmkKb = KmkR._全読
                Case Else
                    KmkKb = KmkR._OneKmk
            End Select
            ' Progress is counted in icnt only for the all, CH1 and CH2 groups. Skipped items
            ' count too, so the bar moves once per list entry.
            For Each i In Com_Wrn
                Application.DoEvents()
                ' The loop body always leaves with Continue For, so this acts as a single test
                ' that skips any item UseKmkChk rejects for writing.
                Do Until UseKmkChk(i, sKmk, KmkKb, True)
                    Select Case KmkKb
                        Case KmkR._全読, KmkR._CH1読, KmkR._CH2読
                            RaiseEvent AllRdPrg(icnt)
                            icnt = icnt + 1
                            Continue For
                        Case Else
                            Continue For
                    End Select
                Loop
                ' AdrNo + 1 ends the list. The bar is set to AdrNo, and item 139 is written with
                ' "0001" without a read-back.
                If i = AdrNo + 1 Then
                    RaiseEvent AllRdPrg(AdrNo)
                    Call 一項設定(139, "0001", True)
                    MonStat = MonStat And &HFFFFFFDF
                    Exit Sub
                End If
                OCK.Sdt.strKoumoku = Com_Kmk(i)
                If KmkKb <> KmkR._OneKmk Then
                    ' For a group, the stored value is sent as four hex digits: for example,
                    ' DataRD 300 gives "012C" and -1 gives "FFFF". In single-item mode
                    ' OCK.Sdt.strData is not rebuilt, so the caller must have set it.
                    OCK.Sdt.strData = Right("0000" & Hex(DataRD(i)), 4)
                End If
                一項設定(i, OCK.Sdt.strData, False)

                ' For the option, block and single-item modes no progress is raised per item.
                Select Case KmkKb
                    Case KmkR._全読, KmkR._CH1読, KmkR._CH2読
                    Case Else
                        Continue For
                End Select
                RaiseEvent AllRdPrg(icnt)
                icnt = icnt + 1
            Next
        Catch ex As Exception
            ' Any unexpected error ends the batch with the bar at AdrNo and ComStat bit &H200
            ' set.
            RaiseEvent AllRdPrg(AdrNo)
            ComStat = ComStat Or &H200
        Finally
            ' Clears MonStat bit &H20 and OckStat bit &H800 on every exit, so the next batch
            ' reports its first option error again.
            MonStat = MonStat And &HFFFFFFDF
            OckStat = OckStat And &HFFFFF7FF
        End Try
    End Sub

    ''' <summary>
    ''' Reads one item into DataRD, clears its DataKB fail flag and updates the matching mirror
    ''' variable. On a failed reply it sets DataKB and ComStat bit &amp;H40 instead.
    ''' </summary>
    Friend Sub OneKmkRD(ByVal ikmk As Short)
        OCK.Sdt.strKoumoku = Com_Kmk(ikmk)
        Try
            OCK.strRecv = Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
        Catch exs As Exception
            If Err.Number = 8018 OrElse Err.Number = 8021 Then
                Beep()
                MonStat = MonStat And &HFFFFFFF7
                MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                Monitor_Idle()
            Else
                ComStat = ComStat And &HFFFFFFFE
                Exit Sub
            End If
        End Try
        OCK.GetOK = 通信ErrMk(OCK.strRecv)
        If OCK.GetOK = Ecst._OK Then
            DataRD(ikmk) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
            DataKB(ikmk) = False
            Select Case ikmk
                Case 143
                    MonCH1STATUS = DataRD(ikmk)
                Case 150
                    MonCH2STATUS = DataRD(ikmk)
                Case 154
                    ' Item 154 holds two bytes. The low byte becomes WCLRev or WCLRev2 (for
                    ' example, &H0304 gives 4), and the masked high byte is passed to RollRight
                    ' with 8. PRSRD 1526 selects which pair is updated.
                    If PRSRD = 1526 Then
                        WCLVer = RollRight(DataRD(154) And &HFF00, 8)
                        WCLRev = DataRD(154) And &HFF
                    Else
                        WCLVer2 = RollRight(DataRD(154) And &HFF00, 8)
                        WCLRev2 = DataRD(154) And &HFF
                    End If
                Case 155
                    OPUSENew = DataRD(ikmk)
                Case 156
                    SETTYPENew = DataRD(ikmk)
                Case 164
                    MonCH1STATUS2 = DataRD(ikmk)
                Case 165
                    MonCH2STATUS2 = DataRD(ikmk)
                Case 144, 145, 146, 147, 148, 149, 151, 152, 153, 157, 158, 159, 160, 161, 162, 163
            End Select
        Else
            DataKB(ikmk) = True
            ComStat = ComStat Or &H40
        End If
    End Sub

    ''' <summary>
    ''' Reads the item group chosen by sKmk into DataRD, in item-number order from 1 to AdrNo.
    ''' Failed items are logged to rptReadMsg and flagged in DataKB. Paired sKmk values such as 22
    ''' and 83 choose the same group, and UseKmkChk tells CH1 from CH2 by sCom.
    ''' </summary>
    Friend Sub AllData_RD(Optional ByVal sKmk As Short = 0)
        Try
            Dim i As Short
            Dim KmkKb As KmkR
            Dim nMsgNo As Short
            Dim Ckoumoku, Csyosai As String
            Select Case sKmk
                Case 22, 83
                    KmkKb = KmkR._入力読
                Case 23, 84
                    KmkKb = KmkR._ス上読
                Case 24, 85
                    KmkKb = KmkR._ス下読
                Case 39, 100
                    KmkKb = KmkR._警1読
                Case 40, 101
                    KmkKb = KmkR._警2読
                Case 41, 102
                    KmkKb = KmkR._警3読
                Case 42, 103
                    KmkKb = KmkR._警4読
                Case 29, 90
                    KmkKb = KmkR._出上限
                Case 30, 91
                    KmkKb = KmkR._出下限
                Case 3, 64
                    KmkKb = KmkR._自動手動
                Case 126
                    KmkKb = KmkR._伝送読
                Case 5, 66
                    KmkKb = KmkR._PID読
                Case 201
                    KmkKb = KmkR._CH1読
                Case 202
                    KmkKb = KmkR._CH2読
                Case 203
                    KmkKb = KmkR._全読
                Case 204
                    KmkKb = KmkR._全読
                Case 0
                    KmkKb = KmkR._全読
                Case Else
                    KmkKb = KmkR._OneKmk
            End Select
            For i = 1 To AdrNo
                Application.DoEvents()
                ' Advancing the For variable inside the loop skips rejected items without a
                ' request. Next then continues from the item after the one just read.
                Do Until UseKmkChk(i, sKmk, KmkKb, False)
                    i = i + 1
                Loop
                If i = AdrNo + 1 Then
                    RaiseEvent AllRdPrg(AdrNo)
                    ' The mask &H9000 with result &H8000 means bit &H8000 set and bit &H1000
                    ' clear. For example, status &H8000 writes item 139 and &H9000 does not.
                    If (MonCH1STATUS And &H9000S) = &H8000S OrElse (MonCH2STATUS And &H9000S) = &H8000S Then
                        Call 一項設定(139, "0001", True)
                    End If
                    Exit Sub
                End If
                OCK.Sdt.strKoumoku = Com_Kmk(i)
                Try
                    OCK.strRecv = Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
                Catch exs As Exception
                    If Err.Number = 8018 OrElse Err.Number = 8021 Then
                        Beep()
                        MonStat = MonStat And &HFFFFFFF7
                        MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                        Monitor_Idle()
                        ' Exit For still reaches the item-139 check after the loop, while the Else
                        ' path returns at once.
                        RaiseEvent AllRdPrg(AdrNo)
                        ComStat = ComStat Or &H100
                        Exit For
                    Else
                        ComStat = ComStat And &HFFFFFFFE
                        Exit Sub
                    End If
                End Try
                OCK.GetOK = 通信ErrMk(OCK.strRecv)
                If OCK.GetOK = Ecst._OK Then
                    ' A successful read clears the item's fail flag and refreshes the mirrors, in
                    ' the same way as OneKmkRD.
                    DataRD(i) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
                    DataKB(i) = False
                    Select Case i
                        Case 143
                            MonCH1STATUS = DataRD(i)
                        Case 150
                            MonCH2STATUS = DataRD(i)
                        Case 154
                            If PRSRD = 1526 Then
                                WCLVer = RollRight(DataRD(154) And &HFF00, 8)
                                WCLRev = DataRD(154) And &HFF
                            Else
                                WCLVer2 = RollRight(DataRD(154) And &HFF00, 8)
                                WCLRev2 = DataRD(154) And &HFF
                            End If
                        Case 155
                            OPUSENew = DataRD(i)
                        Case 156
                            SETTYPENew = DataRD(i)
                        Case 164
                            MonCH1STATUS2 = DataRD(i)
                        Case 165
                            MonCH2STATUS2 = DataRD(i)
                        Case 144, 145, 146, 147, 148, 149, 151, 152, 153, 157, 158, 159, 160, 161, 162, 163
                    End Select
                Else
                    ' The error code becomes a message resource as in 一項設定. Of the items above
                    ' 138, only 158–163 are reported, once while OckStat bit &H800 is clear, and
                    ' any other item goes on to the next one without a progress event.
                    nMsgNo = OCK.GetOK - 1 + 440
                    If i > 138 Then
                        If i <= 157 OrElse i >= 164 Then Continue For
                        If (OckStat And &H800) <> 0 Then Continue For
                        Ckoumoku = My.Resources.msg453
                        With My.Resources.ResourceManager
                            Csyosai = .GetString("msg" & Format(nMsgNo, "000"))
                        End With
                        OckStat = OckStat Or &H800
                    Else
                        Ckoumoku = MainDisp.BtnSets(i).Text
                        With My.Resources.ResourceManager
                            Csyosai = .GetString("msg" & Format(nMsgNo, "000"))
                        End With
                    End If
                    ' Six entries per failure: number, name, a blank read value, label text (empty
                    ' for items 139 and up), error text and channel.
                    rptReadMsg.Add(i.ToString)
                    rptReadMsg.Add(Ckoumoku)
                    rptReadMsg.Add(" ")
                    If i < 139 Then
                        rptReadMsg.Add(MainDisp.LblTs(i).Text)
                    Else
                        rptReadMsg.Add("")
                    End If
                    rptReadMsg.Add(Csyosai)
                    If i < 61 Then
                        rptReadMsg.Add("CH1")
                    ElseIf i < 121 Then
                        rptReadMsg.Add("CH2")
                    Else
                        rptReadMsg.Add("CH1,CH2")
                    End If
                    DataKB(i) = True
                    ' Sets ComStat bits &H100 and &H40.
                    ComStat = ComStat Or &H140
                End If
                RaiseEvent AllRdPrg(i)
            Next
            If (MonCH1STATUS And &H9000S) = &H8000S OrElse (MonCH2STATUS And &H9000S) = &H8000S Then
                Call 一項設定(139, "0001", True)
            End If
        Catch ex As Exception
            RaiseEvent AllRdPrg(AdrNo)
            ComStat = ComStat Or &H100
        Finally
            ' Clears MonStat bit &H10 and OckStat bit &H800 whatever way the read ends.
            MonStat = MonStat And &HFFFFFFEF
            OckStat = OckStat And &HFFFFF7FF
        End Try
    End Sub

    ''' <summary>
    ''' Reads one status item per call, stepping through the 30 slots of wk. Some slots are swapped
    ''' for others by option bits, and at slots 12 and 23 USBPWRChk may run instead of a read. If
    ''' the lock is not free within 200 ms, the call does nothing.
    ''' </summary>
    Friend Sub 通常読取()
        ' Static, so it is built once and shared by every call. Slots 12 and 23 hold the items
        ' read when USBPWRChk is not run.
        Static wk() As Short = New Short() {140, 147, 141, 148, 142, 149, 143, 150, 164, 165, _
                                            140, 147, 141, 148, 142, 143, 144, 145, 146, 166, _
                                            140, 147, 141, 148, 150, 149, 151, 152, 153, 167}
        Dim i, Conta As Integer
        If Monitor.TryEnter(ObjLock, 200) Then
            Try
                Interlocked.Increment(OCK.Sdt.KmkCt)
                ' CompareExchange returns the value after the increment and resets the counter to
                ' -1 only when it reached 29. For example, 28 becomes 29 and Conta is 29, and the
                ' next call goes from -1 to 0 and reads wk(0) = 140.
                Conta = Interlocked.CompareExchange(OCK.Sdt.KmkCt, -1, 29)
                Select Case Conta
                    ' At slot 12 a set OckStat bit &H400 or &H1 runs phase 1 of USBPWRChk instead
                    ' of a read.
                    Case 12
                        If (OckStat And &H400) <> 0 OrElse (OckStat And &H1) <> 0 Then
                            USBPWRChk(1)
                            ComStat = ComStat And &HFFFFFFEF
                            Exit Sub
                        End If
                    ' At slot 23 a set OckStat bit &H1, set ComStat bit &H80, a last result other
                    ' than _OK or a set bit &H400 runs phase 2 instead of a read.
                    Case 23
                        If (OckStat And &H1) <> 0 OrElse (ComStat And &H80) <> 0 OrElse _
                            OCK.GetOK <> Ecst._OK OrElse (OckStat And &H400) <> 0 Then
                            USBPWRChk(2)
                            ComStat = ComStat And &HFFFFFFEF
                            Exit Sub
                        End If
                End Select
                ' While bit &H400 is set, every other slot is skipped without a request.
                If (OckStat And &H400) <> 0 Then
                    Exit Sub
                End If
                i = wk(Conta)
                Select Case i
                    Case 144
                        ' Option slots fall back to other items when their feature bit is clear.
                        ' For example, slot 16 reads 144 only when MOPUSE_1 bit &H1 is set, and
                        ' otherwise reads 143.
                        i = CShort(IIf((MOPUSE_1 And &H1) <> 0, wk(16), wk(6)))
                    Case 145
                        i = CShort(IIf((MOPUSE_1 And &H18) <> 0, wk(17), wk(0)))
                    Case 146
                        i = CShort(IIf((MINPBLK1 And &H1) <> 0, wk(18), wk(6)))
                    Case 164
                        ' Slots 8 and 9 read 164 and 165 only on newer versions, judged by WCLVer2
                        ' for PRSRD 1655 and by WCLVer otherwise, and fall back to 140 and 147.
                        If PRSRD = 1655 Then
                            i = CShort(IIf(WCLVer2 >= 1, wk(8), wk(0)))
                        Else
                            i = CShort(IIf(WCLVer > 2, wk(8), wk(0)))
                        End If
                    Case 151
                        i = CShort(IIf((MOPUSE_1 And &H20) <> 0, wk(26), wk(7)))
                    Case 152
                        i = CShort(IIf((MOPUSE_1 And &H300) <> 0, wk(27), wk(1)))
                    Case 153
                        i = CShort(IIf((MINPBLK2 And &H1) <> 0, wk(28), wk(7)))
                    Case 165
                        If PRSRD = 1655 Then
                            i = CShort(IIf(WCLVer2 >= 1, wk(9), wk(1)))
                        Else
                            i = CShort(IIf(WCLVer > 2, wk(9), wk(1)))
                        End If
                End Select
                OCK.Sdt.strKoumoku = Com_Kmk(i)

                Try
                    OCK.strRecv = SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
                Catch exs As Exception
                    If Err.Number = 8018 OrElse Err.Number = 8021 Then
                        Beep()
                        MonStat = MonStat And &HFFFFFFF7
                        MsgBox(My.Resources.msg005, MsgBoxStyle.Critical, My.Resources.mbox008)
                        Monitor_Idle()
                    Else
                        ComStat = ComStat And &HFFFFFFFE
                        Exit Sub
                    End If
                End Try
                ' SendDT could not get the lock, so the counter is stepped back and the next call
                ' retries the same slot.
                If OCK.Sdt.RDFail Then
                    Interlocked.Decrement(OCK.Sdt.KmkCt)
                    ComStat = ComStat And &HFFFFFFEF
                    Exit Sub
                End If
                OCK.GetOK = 通信ErrMk(OCK.strRecv)
                If OCK.GetOK = Ecst._OK Then
                    DataKB(i) = False
                    ComStat = ComStat And &HFFFFFFBF
                    DataRD(i) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
                    Select Case i
                        Case 143
                            MonCH1STATUS = DataRD(i)
                        Case 150
                            MonCH2STATUS = DataRD(i)
                        Case 164
                            MonCH1STATUS2 = DataRD(i)
                        Case 165
                            MonCH2STATUS2 = DataRD(i)
                    End Select
                    ' Any successful read resets the error count.
                    OCK.USBErrCt = 0
                Else
                    DataKB(i) = True
                    ComStat = ComStat Or &H40
                    ' The count runs only after OckStat bit &H1 is set or a failure has already
                    ' been counted. A failure on item 140 adds one more, so a first failure on 140
                    ' gives 2, and nine more on 140 pass 10. ComStat bit &H4 is then cleared and
                    ' the count reset.
                    If (OckStat And &H1) <> 0 OrElse OCK.USBErrCt <> 0 Then
                        If OCK.USBErrCt = 0 Then OCK.USBErrCt += 1
                        If i = 140 Then OCK.USBErrCt += 1
                        If OCK.USBErrCt > 10 Then
                            OCK.USBErrCt = 0
                            ComStat = ComStat And &HFFFFFFFB
                        End If
                    End If
                End If
                ' Clears ComStat bit &H10 on every path that reaches the end of the read.
                ComStat = ComStat And &HFFFFFFEF
            Finally
                Monitor.Exit(ObjLock)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the CH1 and CH2 status items 143 and 150, then shows an error box and returns True
    ''' if either has bit &amp;H2000 or &amp;H1000 set. A failed read keeps the previous status
    ''' value.
    ''' </summary>
    Friend Function OckBusyChk() As Boolean
        Dim cwarn As MBox
        Dim nForms As Short
        ' MonStat bit &H10 is set only while the two reads run.
        MonStat = MonStat Or &H10
        OCK.Sdt.strKoumoku = Com_Kmk(143)
        OCK.strRecv = SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
        OCK.GetOK = 通信ErrMk(OCK.strRecv)
        If OCK.GetOK = Ecst._OK Then
            DataRD(143) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
            MonCH1STATUS = DataRD(143)
        End If
        OCK.Sdt.strKoumoku = Com_Kmk(150)
        OCK.strRecv = SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, OCK.Sdt.strKoumoku, "", 1, OCK.Sdt.strDatanum)
        OCK.GetOK = 通信ErrMk(OCK.strRecv)
        If OCK.GetOK = Ecst._OK Then
            DataRD(150) = Val("&H" & WCLCom.GetNData(OCK.strRecv))
            MonCH2STATUS = DataRD(150)
        End If

        MonStat = MonStat And &HFFFFFFEF
        ' Bit &H2000 is tested first, so when both bits are set only the msg071/msg072 box
        ' appears.
        If (MonCH1STATUS And &H2000) <> 0 OrElse (MonCH2STATUS And &H2000) <> 0 Then
            nForms = My.Application.OpenForms.Count
            ' With three or more forms open, the one at index 2 is closed before the box is shown.
            If nForms >= 3 Then My.Application.OpenForms(2).Close()
            cwarn = New MBox
            cwarn.Owner = MainDisp
            cwarn.Message(My.Resources.msg071 & vbCrLf & vbCrLf & My.Resources.msg072, _
                MessageBoxButtons.OK, MessageBoxIcon.Error, My.Resources.mbox008)
            Beep()
            Return True
        End If
        If (MonCH1STATUS And &H1000) <> 0 OrElse (MonCH2STATUS And &H1000) <> 0 Then
            nForms = My.Application.OpenForms.Count
            If nForms >= 3 Then My.Application.OpenForms(2).Close()
            cwarn = New MBox
            cwarn.Owner = MainDisp
            cwarn.Message(My.Resources.msg076, MessageBoxButtons.OK, MessageBoxIcon.Error, My.Resources.mbox008)
            Beep()
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Group codes for UseKmkChk. The shown code only compares them, so the gaps at 9 and 10 have
    ''' no effect.
    ''' </summary>
    Public Enum KmkR As Integer
        _全読 = 0
        _CH1読 = 1
        _CH2読 = 2
        _通常読 = 3
        _入力読 = 4
        _ス上読 = 5
        _ス下読 = 6
        _PID読 = 7
        _伝送読 = 8
        _警1読 = 11
        _警2読 = 12
        _警3読 = 13
        _警4読 = 14
        _出上限 = 15
        _出下限 = 16
        _自動手動 = 17
        _ブロック = 18
        _オプション = 19
        _OneKmk = 20
    End Enum
End Class
