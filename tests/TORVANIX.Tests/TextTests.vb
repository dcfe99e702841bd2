''' <summary>
''' Checks how item values become display text and range text, and which item numbers the
''' communication filter reads or writes for a unit state held in shared globals.
''' </summary>
Public Class TextTests
    ''' <summary>Display text and range of a numeric item with decimals, a negative value, a choice and mm:ss.</summary>
    <Fact>
    Public Sub MakeTextAndMakeHaniForEachKindOfItem()
        Dim disp As MainDisp = StartMain()
        Try
            ' With one decimal place, the raw 1234 shows as 123.4.
            OCK.UDS1.小数点 = 1
            Assert.Equal("123.4", MakeText(1, 1234, False))
            Assert.Equal("123.4  ", MakeText(1, 1234, True))
            Assert.Equal("-5.0", MakeText(26, -50, False))
            Assert.Equal("STOP", MakeText(2, 1, False))
            ' A mm:ss item shows 125 seconds as 2 minutes and 5 seconds, so "02:05".
            Assert.Equal("02:05", MakeText(20, 125, False))

            ' MakeHani also leaves the limits in OCK.SHI, which the next asserts read.
            Assert.Equal("0.0 to 999.9", disp.MakeHani(8))
            Assert.Equal(999.9!, OCK.SHI.上限設定)
            Assert.Equal(1S, OCK.SHI.小数点設定用)
            Assert.Equal("-100.0 to 100.0", disp.MakeHani(26))
            Assert.Equal(-100.0!, OCK.SHI.下限設定)
            Assert.Equal("Alarm 1 type", disp.MakeHani(39))
            Assert.Equal(9.0!, OCK.SHI.上限設定)
            Assert.Equal("00:00 to 99:59", disp.MakeHani(20))
            ' 99:59 is kept in seconds: 99 × 60 + 59 = 5999.
            Assert.Equal(5999.0!, OCK.SHI.上限設定)
        Finally
            disp.Dispose()
        End Try
    End Sub

    ''' <summary>The full mode reads the monitored items and never writes them, nor hidden or busy items.</summary>
    <Fact>
    Public Sub UseKmkChkFullModeForReadingAndWriting()
        Dim comm As New ComCheck
        WCLVer = 3 : WCLRev = 4 : PRSRD = 1526 : OckStat = 0
        For i As Integer = 0 To AdrNo
            BtnVisible(i) = True
        Next
        ' Item 8 is hidden, so it is still read but never written.
        BtnVisible(8) = False
        Dim read As New List(Of Integer)
        Dim written As New List(Of Integer)
        For i As Short = 0 To AdrNo
            If comm.UseKmkChk(i) Then read.Add(i)
            If comm.UseKmkChk(i, 0, ComCheck.KmkR._全読, True) Then written.Add(i)
        Next
        Assert.Contains(0, read) : Assert.Contains(140, read) : Assert.Contains(165, read) : Assert.Contains(8, read)
        For Each i As Integer In {59, 61, 68, 74, 93, 120, 139, 166, 169}
            Assert.DoesNotContain(i, read)
        Next
        For Each i As Integer In {0, 8, 139, 140, 157, 165}
            Assert.DoesNotContain(i, written)
        Next
        Assert.Contains(2, written) : Assert.Contains(158, written)
        ' Item 60 is read and written once MINPBLK1 &H10 says the unit has it.
        Assert.DoesNotContain(60, read)
        ' Bit &H10 of MINPBLK1 makes item 60 available, and the globals are put back afterwards
        ' because other tests share them.
        MINPBLK1 = &H10
        Assert.True(comm.UseKmkChk(60) AndAlso comm.UseKmkChk(60, 0, ComCheck.KmkR._全読, True))
        MINPBLK1 = 0
        ' With OckStat 1 a write of item 2 is refused, while the same check for reading passes.
        OckStat = 1
        Assert.False(comm.UseKmkChk(2, 0, ComCheck.KmkR._全読, True))
        Assert.True(comm.UseKmkChk(2, 0, ComCheck.KmkR._全読, False))
        OckStat = 0
    End Sub
End Class
