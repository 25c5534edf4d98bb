''' <summary>
''' One test a job of the calculator, each through Form1 as the program joins it.
''' </summary>
Public Class JobTests
    Inherits FormTests

    <Fact>
    Sub StartListsTheKitsAndTitlesTheWindow()
        Kit("Res_Lib", "TestRes.TXT", "1K")
        Kit("Res_Lib", "Notes.BAK", "1K")
        Kit("Cap_Lib", "TestCap.TXT", "1N")
        Open()
        Assert.EndsWith("(Build: V1.0)", Form.Text)
        Dim resKits = Form.comboLibrary.Items.Cast(Of String).ToList()
        Assert.Contains("E12", resKits)
        Assert.Contains("TestRes", resKits)
        Assert.DoesNotContain("Notes", resKits)
        Assert.Equal(2, resKits.Count)
        Assert.Equal({"E6", "TestCap"}, Form.comboLibrary_Cap.Items.Cast(Of String).OrderBy(Function(s) s))
    End Sub
    <Fact>
    Sub NextRunShowsWhatThisRunSet()
        Kit("Res_Lib", "TestRes.TXT", "1K, 2K2")
        Kit("Cap_Lib", "TestCap.TXT", "10N, 22N")
        Open()
        Form.comboLibrary.Text = "TestRes"
        Ask("3K2", "10%", True)
        Form.chkMode_Serial.Checked = False
        Form.rbCapacitance.PerformClick()
        Form.comboLibrary_Cap.Text = "TestCap"
        Ask("32N", "20%", True)
        Shut()

        Open(fresh:=False)
        Assert.True(Form.rbCapacitance.Checked)
        Assert.Equal({"TestCap", "32N", "20%"}, {Form.comboLibrary_Cap.Text, Form.tbDesiredValue_Cap.Text, Form.comboMaxErrorRate_Cap.Text})
        Assert.Equal({True, False, True, True}, {Form.chkMode_Single.Checked, Form.chkMode_Serial.Checked, Form.chkMode_Parallel.Checked, Form.chkMode_SerialParallel.Checked})
        Assert.Equal("10N," & vbTab & "22N," & vbTab, Form.tbLibDetail.Text)
        Form.btGo.PerformClick()
        Assert.Equal("0.00% | 0.00pF | 32.00nF | 10N || 22N", Rows()(0))
        Form.rbResistance.PerformClick()
        Assert.Equal({"TestRes", "3K2", "10%"}, {Form.comboLibrary.Text, Form.tbDesiredValue.Text, Form.comboMaxErrorRate.Text})
        Assert.Equal("1K," & vbTab & "2K2," & vbTab, Form.tbLibDetail.Text)
    End Sub
End Class
