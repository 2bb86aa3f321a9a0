Public Class DatabaseTests

    ''' <summary>
    ''' The designer's UPDATE finds a row only if every value read back from the file equals the
    ''' one written. A dispenser saved as the poll writes it (DBDate, Byte, Integer and text
    ''' columns) and read back at the next start must still take a change.
    ''' </summary>
    <Fact>
    Public Sub DispenserReadBackAtNextStartTakesAnUpdate()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Dim dt As DataTable = Field(f, "dtdisp")
        Dim r = dt.NewRow
        r("Serial Number") = "1234567" : r("SN") = "1234XXX" : r("Date") = Today.Date : r("Time") = TimeString
        r("COM Port") = 3 : r("Status") = 1 : r("Checked") = 1 : r("Cycle Count") = 1200 : r("Location") = "Unknown"
        dt.Rows.Add(r)
        Assert.Equal(1, f.daDisp.Update(dt))
        f.Close()

        Dim g As frmMain = Nothing
        Assert.Empty(Answering(Sub() g = OpenMain(dir)))
        dt = Field(g, "dtdisp")
        dt.Rows.Find("1234567")("Location") = "Bay 2"
        Assert.Equal(1, g.daDisp.Update(dt))
        g.Close()
    End Sub
End Class
