Public Class BatchTests
    <Fact>
    Public Sub UploadReadsTheUnitsValuesAndDownloadWritesDataRD()
        Dim disp As MainDisp = StartOnline()
        Try
            PollHold(True)
            ' Writes 0041 hex, which is 65, to item 10 directly on the unit, so DataRD(10) keeps
            ' 50 until Upload reads it back.
            Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Write, Com_Kmk(10), "0041", 1, OCK.Sdt.strDatanum)
            PollHold(False)
            Assert.Equal(50S, DataRD(10))
            disp.Menu_Upload.PerformClick()
            Assert.Equal(65S, DataRD(10))
            Assert.Equal("65", disp.Lbls(10).Text)

            ' Download sends what DataRD holds; no ReportDisp open means no write was listed as
            ' refused.
            DataRD(9) = 321 : DataRD(43) = 25
            disp.Menu_Down.PerformClick()
            PollHold(True)
            Assert.Equal(321S, UnitValue(9))
            Assert.Equal(25S, UnitValue(43))
            Assert.Empty(Application.OpenForms.OfType(Of ReportDisp)())
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub AnItemTheUnitRefusesIsListedInTheErrorReport()
        Dim disp As MainDisp = StartOnline("010C=30,1,20")
        Try
            Assert.Equal(30S, DataRD(12))
            ' Cleared so the check below sees only messages from this download.
            Messages.Clear()
            disp.Menu_Down.PerformClick()
            Dim report As ReportDisp = Dialog(Of ReportDisp)()
            Dim row As DataSet1.DataTable1Row = report.DataSet1.DataTable1(0)
            Assert.Equal(New String() {"Proportional cycle", "30", "CH1", TORVANIX.My.Resources.Resources.msg442}, New String() {row.ParaName, row.ParaSet, row.CHNo, row.ErrMsg})
            Assert.Equal(1, report.DataSet1.DataTable1.Count)
            Assert.Contains("Proportional cycle", report.ReportViewer1.Controls(0).Text)
            Assert.DoesNotContain("not found", report.ReportViewer1.Controls(0).Text)
            Assert.Empty(rptWriteMsg)
            Assert.True(Messages.Exists(Function(m) m.Contains("Proportional cycle")))
            report.Close()
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
