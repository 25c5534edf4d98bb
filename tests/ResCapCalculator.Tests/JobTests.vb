''' <summary>
''' One test a job of the calculator, each through Form1 as the program joins it.
''' </summary>
Public Class JobTests
    Inherits FormTests

    ''' <summary>
    ''' E12 and E6 appear among the kits although no test writes them, beside the kits this test
    ''' writes.
    ''' </summary>
    <Fact>
    Sub StartListsTheKitsAndTitlesTheWindow()
        Kit("Res_Lib", "TestRes.TXT", "1K")
        ' Only .TXT files become kits, so Notes.BAK, though it sits in Res_Lib, gives no entry.
        Kit("Res_Lib", "Notes.BAK", "1K")
        Kit("Cap_Lib", "TestCap.TXT", "1N")
        Open()
        Assert.EndsWith("(Build: V1.0)", Form.Text)
        Assert.Equal({"E12", "TestRes"}, Form.comboLibrary.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal({"E6", "TestCap"}, Form.comboLibrary_Cap.Items.Cast(Of String).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Sub ResistorKitIsListedThreeToARowOrRefusedWhole()
        Kit("Res_Lib", "TestRes.TXT", "1K, 2K2," & vbCrLf & "4K7 ,R47" & vbCrLf & vbCrLf & ",10K")
        Kit("Res_Lib", "BadRes.TXT", "1K, XYZ, 2K")
        Open()
        Form.comboLibrary.Text = "TestRes"
        ' Entries are trimmed and blank pieces dropped, and each is written with a comma and a
        ' tab; a line break follows every third entry, so R47 and 10K end the text without one.
        Assert.Equal("1K," & vbTab & "2K2," & vbTab & "4K7," & vbTab & vbCrLf & "R47," & vbTab & "10K," & vbTab, Form.tbLibDetail.Text)

        ' One bad entry refuses the whole kit: one box opens, the detail empties, and Go below
        ' gives no rows rather than using 1K and 2K.
        Assert.Equal(1, Boxes(Sub() Form.comboLibrary.Text = "BadRes"))
        Assert.Equal("", Form.tbLibDetail.Text)
        Ask("1K", "5%", False)
        Form.btGo.PerformClick()
        Assert.Empty(Rows())
    End Sub

    <Fact>
    Sub EnterListsResistorResultsWithinToleranceSortedByError()
        OpenOn("1K, 2K2, 3K3, 4K7, 10K", False)
        Ask("3197", "5%", False)
        Enter(Form.tbDesiredValue)
        ' Rows sort by error rate: 4K7 || 10K is 47000000/14700 = 3197.28, off by 0.28 or about
        ' 0.01%; 1K + 2K2 is 3200, off by 3 or 0.09%; 3K3 is off by 103, which at 3.22% is still
        ' inside 5%.
        Assert.Equal({"0.01% | 0.28 | 3197.28 | 4K7 || 10K", "0.09% | 3.00 | 3200.00 | 1K + 2K2", "3.22% | 103.00 | 3300.00 | 3K3"}, Rows())
        Assert.Equal("Calculate: Done.", Form.lblState.Text)
    End Sub

    <Fact>
    Sub SelectedResistorResultShowsItsCircuit()
        OpenOn("1K, 2K2, 4K7", False)
        Ask("5K", "1000%", True)
        Form.btGo.PerformClick()

        Pick("2K2")
        Assert.True(Form.Panel_Res_1.Visible)
        Assert.Equal("2K2", Form.lbl_R1_single.Text)
        Pick("1K + 4K7")
        Assert.False(Form.Panel_Res_1.Visible)
        Assert.True(Form.Panel_Res_2.Visible)
        Assert.Equal({"1K", "4K7"}, {Form.lbl_R1_Serial.Text, Form.lbl_R2_Serial.Text})
        Pick("1K || 2K2")
        Assert.True(Form.Panel_Res_3.Visible)
        Assert.Equal({"1K", "2K2"}, {Form.lbl_R1_Parallel.Text, Form.lbl_R2_Parallel.Text})
        Pick("( 1K || 2K2 ) + 4K7")
        Assert.True(Form.Panel_Res_4.Visible)
        Assert.False(Form.Panel_Res_3.Visible)
        Assert.Equal({"1K", "2K2", "4K7"}, {Form.lbl_R1_SandP.Text, Form.lbl_R2_SandP.Text, Form.lbl_R3_SandP.Text})
        ' 1K || 2K2 is 2200000/3200 = 687.5, and adding 4700 gives 5387.50, which is 387.50 or
        ' 7.75% above the 5000 asked for.
        Assert.Equal({"5387.50", "387.50", "7.75%"}, {Form.lblDetail_Value.Text, Form.lblDetail_ErrorValue.Text, Form.lblDetail_ErrorRate.Text})

        ' A Go refused for a mistyped value leaves the rows, and each still shows its circuit.
        Ask("5X", "1000%", True)
        Assert.Equal(1, Boxes(AddressOf Form.btGo.PerformClick))
        Pick("1K + 4K7")
        Assert.Equal({"1K", "4K7"}, {Form.lbl_R1_Serial.Text, Form.lbl_R2_Serial.Text})
    End Sub

    <Fact>
    Sub CapacitanceModeSwitchesTheFormAndLoadsTheCapacitorKit()
        Kit("Cap_Lib", "TestCap.TXT", "10N, 22N, 4U7")
        Kit("Cap_Lib", "BadCap.TXT", "10N, 4X7")
        Open()
        Form.comboLibrary_Cap.Text = "TestCap"
        Form.rbCapacitance.PerformClick()
        Assert.Equal({"Capacitance Kit", "Capacitance Calculate", "Desired Capacitance", "Capacitance"},
                     {Form.GroupBox1.Text, Form.GroupBox2.Text, Form.Label1.Text, Form.lstResult.Columns(3).Text})
        ' Each mode has its own kit, value and tolerance boxes; switching shows one set and hides
        ' the other, and the last test shows that both keep their text.
        Assert.True(Form.comboLibrary_Cap.Visible AndAlso Form.tbDesiredValue_Cap.Visible AndAlso Form.comboMaxErrorRate_Cap.Visible)
        Assert.False(Form.comboLibrary.Visible OrElse Form.tbDesiredValue.Visible OrElse Form.comboMaxErrorRate.Visible)
        Assert.Equal("10N," & vbTab & "22N," & vbTab & "4U7," & vbTab & vbCrLf, Form.tbLibDetail.Text)

        Assert.Equal(1, Boxes(Sub() Form.comboLibrary_Cap.Text = "BadCap"))
        Assert.Equal("", Form.tbLibDetail.Text)
        Ask("10N", "5%", False)
        Form.btGo.PerformClick()
        Assert.Empty(Rows())
    End Sub

    <Fact>
    Sub CapacitanceResultsAreShownInTheirUnits()
        OpenOn("10N, 22N, 4U7", True)
        Ask("33N", "5%", False)
        Form.btGo.PerformClick()
        ' For capacitors "||" adds: 10N || 22N is 32nF, 1nF or 3.03% below 33N, and the error
        ' keeps its minus sign; 10N + 22N in series is about 6.9nF, far outside 5%.
        Assert.Equal({"-3.03% | -1.00nF | 32.00nF | 10N || 22N"}, Rows())
        Assert.True(Form.Panel_Cap_3.Visible)
        Assert.Equal({"10N", "22N"}, {Form.lbl_C1_Parallel.Text, Form.lbl_C2_Parallel.Text})
        Assert.Equal({"32.00nF", "-1.00nF", "-3.03%"}, {Form.lblDetail_Value.Text, Form.lblDetail_ErrorValue.Text, Form.lblDetail_ErrorRate.Text})
    End Sub

    <Fact>
    Sub NextRunAfterAnUntouchedRunShowsTheDefaults()
        Open()
        Shut()
        Open(fresh:=False)
        ' Shut saved the untouched settings, so the next open restores the same defaults: E12 and
        ' 5% in both modes.
        Assert.Equal({"E12", "5%", "5%"}, {Form.comboLibrary.Text, Form.comboMaxErrorRate.Text, Form.comboMaxErrorRate_Cap.Text})
        Ask("4K7", Form.comboMaxErrorRate.Text, False)
        Form.btGo.PerformClick()
        Assert.Equal("0.00% | 0.00 | 4700.00 | 4K7", Rows()(0))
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
        ' The mode checkboxes are one set for both kinds of part: Serial, cleared in resistance
        ' mode, is still cleared, and SerialParallel, set by both Ask calls, is still set.
        Assert.Equal({True, False, True, True}, {Form.chkMode_Single.Checked, Form.chkMode_Serial.Checked, Form.chkMode_Parallel.Checked, Form.chkMode_SerialParallel.Checked})
        Assert.Equal("10N," & vbTab & "22N," & vbTab, Form.tbLibDetail.Text)
        Form.btGo.PerformClick()
        ' 10N || 22N adds to exactly 32N, and a zero error in capacitance mode is written as
        ' 0.00pF.
        Assert.Equal("0.00% | 0.00pF | 32.00nF | 10N || 22N", Rows()(0))
        Form.rbResistance.PerformClick()
        ' Returning to resistance brings back the resistor kit, value and tolerance from the
        ' earlier run, and the detail box follows the selected mode's kit.
        Assert.Equal({"TestRes", "3K2", "10%"}, {Form.comboLibrary.Text, Form.tbDesiredValue.Text, Form.comboMaxErrorRate.Text})
        Assert.Equal("1K," & vbTab & "2K2," & vbTab, Form.tbLibDetail.Text)
    End Sub
End Class
