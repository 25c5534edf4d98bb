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
End Class
