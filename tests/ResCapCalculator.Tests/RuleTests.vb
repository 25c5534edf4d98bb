''' <summary>
''' The rules that the calculations rest on, seen in the result list and the message boxes.
''' </summary>
Public Class RuleTests
    Inherits FormTests

    Private Sub SingleOnly()
        Form.chkMode_Serial.Checked = False
        Form.chkMode_Parallel.Checked = False
    End Sub

    Private Function Go(ByVal desired As String, ByVal tolerance As String) As List(Of String)
        ' Passes the checkbox's own state back, so Go changes only the value and tolerance and
        ' keeps whatever mode the test set.
        Ask(desired, tolerance, Form.chkMode_SerialParallel.Checked)
        Form.btGo.PerformClick()
        Return Rows()
    End Function

    <Fact>
    Sub ResistorNotationAndBlankDesiredValue()
        OpenOn("4K7, 10K, R47, 1M", False)
        SingleOnly()
        Assert.Equal({"0.00% | 0.00 | 4700.00 | 4K7"}, Go("4K7", "5%"))
        Assert.Equal({"0.00% | 0.00 | 10000.00 | 10K"}, Go("10k", "5%"))
        Assert.Equal({"0.00% | 0.00 | 0.47 | R47"}, Go("R47", "5%"))
        Assert.Equal({"0.00% | 0.00 | 1000000.00 | 1M"}, Go("1M", "5%"))
        Dim kept As List(Of String) = Nothing
        ' A desired value of only a space opens no box and calculates nothing, so the 1M row from
        ' the previous Go stays.
        Assert.Equal(0, Boxes(Sub() kept = Go(" ", "5%")))
        Assert.Equal({"0.00% | 0.00 | 1000000.00 | 1M"}, kept)
    End Sub

    <Fact>
    Sub CapacitorNotation()
        OpenOn("100N, 4U7, 22P, 10NF", True)
        SingleOnly()
        Assert.Equal({"0.00% | 0.00pF | 100.00nF | 100N"}, Go("100n", "5%"))
        Assert.Equal({"0.00% | 0.00pF | 4.70uF | 4U7"}, Go("4U7", "5%"))
        Assert.Equal({"0.00% | 0.00pF | 22.00pF | 22P"}, Go("22P", "5%"))
        ' Unit letters are read in either case, and the kit entry 10NF matches a desired 10N, so a
        ' trailing F makes no difference.
        Assert.Equal({"0.00% | 0.00pF | 10.00nF | 10NF"}, Go("10N", "5%"))
    End Sub

    <Fact>
    Sub ToleranceIsThePercentBeforeTheSign()
        ' 1K08 is 1080, exactly 8% above 1K: 5% keeps only 1K, 10% keeps both, and "8" without a
        ' sign still keeps both, so an error equal to the tolerance counts as within it.
        OpenOn("1K, 1K08", False)
        SingleOnly()
        Assert.Single(Go("1K", "5%"))
        Assert.Equal(2, Go("1K", "10%").Count)
        Assert.Equal(2, Go("1K", "8").Count)
    End Sub

    <Fact>
    Sub InvalidInputOpensABoxAndCalculatesNothing()
        OpenOn("1K", False)
        Assert.Equal(1, Boxes(Sub() Go("1K", "abc")))
        Assert.Equal(1, Boxes(Sub() Go("1X", "5%")))
        Assert.Empty(Rows())
        Assert.NotEqual("Calculate: Done.", Form.lblState.Text)

        Form.rbCapacitance.PerformClick()
        Assert.Equal(1, Boxes(Sub() Go("4X7", "5%")))
        ' In capacitance mode an empty desired value or an empty tolerance each opens one box.
        Assert.Equal(1, Boxes(Sub() Go("", "5%")))
        Assert.Equal(1, Boxes(Sub() Go("4U7", "")))
        Assert.Empty(Rows())
    End Sub

    ''' <summary>Every combination within a wide tolerance, in text order: ties in the error may come either way.</summary>
    Private Function AllCombinations(ByVal desired As String) As IEnumerable(Of String)
        Form.chkMode_SerialParallel.Checked = True
        ' A 1000% tolerance admits every combination, and ordinal sorting puts the negative rates
        ' first.
        Return Go(desired, "1000%").OrderBy(Function(r) r, StringComparer.Ordinal)
    End Function

    <Fact>
    Sub ResistorFormulasSkipZeroValuedParts()
        OpenOn("0, 1K, 3K", False)
        ' The zero part shows only alone at -100%, in no combination; no row puts a larger value
        ' before a smaller one, so 3K || 3K and ( 1K || 1K ) + 3K appear, but 3K + 1K and ( 3K ||
        ' 3K ) + 1K do not.
        Assert.Equal({"-100.00% | -2000.00 | 0.00 | 0",
                      "-25.00% | -500.00 | 1500.00 | ( 1K || 1K ) + 1K",
                      "-25.00% | -500.00 | 1500.00 | 3K || 3K",
                      "-50.00% | -1000.00 | 1000.00 | 1K",
                      "-62.50% | -1250.00 | 750.00 | 1K || 3K",
                      "-75.00% | -1500.00 | 500.00 | 1K || 1K",
                      "0.00% | 0.00 | 2000.00 | 1K + 1K",
                      "100.00% | 2000.00 | 4000.00 | 1K + 3K",
                      "125.00% | 2500.00 | 4500.00 | ( 3K || 3K ) + 3K",
                      "200.00% | 4000.00 | 6000.00 | 3K + 3K",
                      "50.00% | 1000.00 | 3000.00 | 3K",
                      "75.00% | 1500.00 | 3500.00 | ( 1K || 1K ) + 3K",
                      "87.50% | 1750.00 | 3750.00 | ( 1K || 3K ) + 3K"}, AllCombinations("2K"))
    End Sub

    ''' <summary>Capacitors in series are product over sum and in parallel they add; each value takes its own unit and keeps its sign.</summary>
    <Fact>
    Sub CapacitorFormulasAndUnitsSkipZeroValuedParts()
        OpenOn("0, 1N, 4N", True)
        ' 1N + 4N is 4/5 = 800pF, 60% below 2N; ( 1N || 1N ) + 4N puts 2N and 4N in series, 8/6 =
        ' 1.33nF; values under 1nF switch to pF, and errors keep their sign, as in -666.67pF.
        Assert.Equal({"-100.00% | -2.00nF | 0.00pF | 0",
                      "-33.33% | -666.67pF | 1.33nF | ( 1N || 1N ) + 4N",
                      "-50.00% | -1.00nF | 1.00nF | 1N",
                      "-60.00% | -1.20nF | 800.00pF | 1N + 4N",
                      "-66.67% | -1.33nF | 666.67pF | ( 1N || 1N ) + 1N",
                      "-75.00% | -1.50nF | 500.00pF | 1N + 1N",
                      "0.00% | 0.00pF | 2.00nF | 1N || 1N",
                      "0.00% | 0.00pF | 2.00nF | 4N + 4N",
                      "100.00% | 2.00nF | 4.00nF | 4N",
                      "11.11% | 222.22pF | 2.22nF | ( 1N || 4N ) + 4N",
                      "150.00% | 3.00nF | 5.00nF | 1N || 4N",
                      "300.00% | 6.00nF | 8.00nF | 4N || 4N",
                      "33.33% | 666.67pF | 2.67nF | ( 4N || 4N ) + 4N"}, AllCombinations("2N"))
    End Sub
End Class
