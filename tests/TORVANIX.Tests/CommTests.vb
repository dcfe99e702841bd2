Imports System.Collections.Generic

Public Class CommTests
    ''' <summary>
    ''' An answered read, a NAK for an unknown item, a NAK for a value out of range and no answer
    ''' from another address, in protocol 0, Modbus ASCII and Modbus RTU.
    ''' </summary>
    <Fact>
    Public Sub SendDTAndReplyDecodingInEachProtocol()
        Dim comm As New ComCheck
        WCLCom = New StdCommStub.StdCommControl
        For Each protocol As Short In New Short() {0, 2, 3}
            PlaceUnit("protocol=" & protocol, "databit=8", "parity=NONE", "address=5")
            LoadComSet(protocol, "COM1", "9600", "NONE", "8", "1", 20, 0)
            OCK.Com.Protocol = protocol
            OCK.Com.SendAdr = IIf(protocol = 0, Chr(&H20 + 5), "05")
            Protocol_Update(False)
            ComStat = 0

            Dim reply As String = comm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, "0101", "", 1, OCK.Sdt.strDatanum)
            Assert.Equal(CInt(Ecst._OK), comm.通信ErrMk(reply))
            Assert.Equal("01F4", WCLCom.GetNData(reply))

            reply = comm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, "0FFF", "", 1, OCK.Sdt.strDatanum)
            Assert.Equal(CInt(Ecst._非存在項目), comm.通信ErrMk(reply))

            reply = comm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Write, "0102", "0007", 1, OCK.Sdt.strDatanum)
            Assert.Equal(CInt(Ecst._設定範囲外), comm.通信ErrMk(reply))
            ' An error code outside the table (NAK code 6, Modbus 04 slave device failure) is no success.
            Assert.NotEqual(CInt(Ecst._OK), comm.通信ErrMk(IIf(protocol = 0, Chr(&H15) & "%6", IIf(protocol = 2, ":05830474", "0583040132"))))

            reply = comm.SendDT(IIf(protocol = 0, Chr(&H20 + 6), "06"), OCK.Sdt.strSub, OCK.Sdt.strCommand.Read, "0101", "", 2, OCK.Sdt.strDatanum)
            Assert.Equal(6, comm.通信ErrMk(reply))
        Next
    End Sub
End Class
