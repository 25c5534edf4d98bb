''' <summary>
''' Finds combinations of one, two or three parts from a loaded kit of resistor or capacitor values
''' whose combined value lies within a percentage tolerance of a desired value. A kit file is parsed
''' into g_ResistorList, which serves both part kinds. The Go button parses the desired value and
''' the tolerance, runs each checked combination mode to append matches to g_ValueList, sorts that
''' list by absolute error and fills lstResult from it. Selecting a row shows the chosen parts in
''' the panel for its combination type, which relies on rows and g_ValueList entries sharing the
''' same order. The radio-button Click handlers switch every control between the two part kinds and
''' reload the matching kit, so one of them must run before any calculation for that kind.
''' </summary>
Class Form1
    ''' <summary>
    ''' Holds one kit entry: rValue is the parsed value in ohms or farads, and express is the
    ''' trimmed text as written in the kit file, which every result keeps for display.
    ''' </summary>
    Private Class RES_UNIT
        Public rValue As Double
        Public express As String
        Sub New(ByVal Value As Double, ByVal strExp As String)
            rValue = Value
            express = strExp
        End Sub
    End Class
    ''' <summary>
    ''' Records which combination formula produced a result; lstResult_SelectedIndexChanged uses it
    ''' to pick the detail panel and how many slots of VAL_UNIT.Res to show.
    ''' </summary>
    Private Enum CAL_TYPE
        TYPE_SINGLE
        TYPE_SERIAL
        TYPE_PARALLEL
        TYPE_SERIALANDPARALLEL
    End Enum
    ''' <summary>
    ''' One accepted combination. Value is the combined value and ErrorValue is Value minus the
    ''' desired value, in the same unit. ErrorRate is that difference as a signed percent of the
    ''' desired value, and ErrorRateAbs is its magnitude, used as the sort key.
    ''' </summary>
    Private Class VAL_UNIT
        Public Value As Double
        Public ErrorRateAbs As Double
        Public ErrorRate As Double
        Public ErrorValue As Double
        Public type As CAL_TYPE
        ''' <summary>
        ''' Res(2) declares three slots, indices 0 to 2, holding the kit texts of up to three parts
        ''' in the order the formula uses them.
        ''' </summary>
        Public Res(2) As String
        ''' <summary>
        ''' The whole combination as text, shown in the last column of lstResult.
        ''' </summary>
        Public Express As String
    End Class
    Private g_KitDir As String = ""
    ''' <summary>
    ''' Full path of the last resistor kit file opened; it is rebuilt on each load.
    ''' </summary>
    Private g_KitPath As String = ""
    Private g_CapDir As String = ""
    Private g_CapPath As String = ""
    ''' <summary>
    ''' Parsed entries of the currently selected kit, in file order. It holds resistor values in
    ''' resistance mode and capacitor values in capacitance mode, and each kit load replaces its
    ''' contents.
    ''' </summary>
    Private g_ResistorList As New Collections.ArrayList
    ''' <summary>
    ''' Results of the last Go, cleared at its start; after sorting, index N here matches row N of
    ''' lstResult.
    ''' </summary>
    Private g_ValueList As New Collections.ArrayList
    ''' <summary>
    ''' Tolerance in percent. A combination is kept when the absolute value of its error rate is at
    ''' most this, so 5 keeps anything within plus or minus 5 percent.
    ''' </summary>
    Private g_MaxErrorRate As Double = 5
    ''' <summary>
    ''' Target value in ohms or farads, written by TextToResistorValue or TextToCapValue in
    ''' btGo_Click.
    ''' </summary>
    Private g_DesiredValue As Double

    ''' <summary>
    ''' Background colour for the part labels in the detail panels, applied to all of them in
    ''' Form1_Load.
    ''' </summary>
    Private cstRESLableBkColor As Color = Color.FromArgb(&HFF, &HFC, &HF8)

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        g_ResistorList.Clear()
        g_ValueList.Clear()
        ' Persists the values bound to settings: desired values, kit choices, tolerances, mode
        ' check boxes and the radio selection. Under Mono a kit picked in its drop-down list does
        ' not reach its setting through the binding, so the kit choices are copied here; and Mono's
        ' Save writes a setting not assigned in this run without its value, so each is assigned.
        My.Settings.TXT_COMBO_LIB = comboLibrary.Text
        My.Settings.TXT_COMBO_LIB_CAP = comboLibrary_Cap.Text
        For Each setting As System.Configuration.SettingsProperty In My.Settings.Properties
            My.Settings(setting.Name) = My.Settings(setting.Name)
        Next
        My.Settings.Save()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends the assembly's major and minor version numbers to the window caption.
        Text = Text & " (Build: V" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & ")"
        lbl_R1_single.BackColor = cstRESLableBkColor
        lbl_R1_Serial.BackColor = cstRESLableBkColor
        lbl_R2_Serial.BackColor = cstRESLableBkColor
        lbl_R1_Parallel.BackColor = cstRESLableBkColor
        lbl_R2_Parallel.BackColor = cstRESLableBkColor
        lbl_R1_SandP.BackColor = cstRESLableBkColor
        lbl_R2_SandP.BackColor = cstRESLableBkColor
        lbl_R3_SandP.BackColor = cstRESLableBkColor

        lbl_C1_Single.BackColor = cstRESLableBkColor
        lbl_C1_Serial.BackColor = cstRESLableBkColor
        lbl_C2_Serial.BackColor = cstRESLableBkColor
        lbl_C1_Parallel.BackColor = cstRESLableBkColor
        lbl_C2_Parallel.BackColor = cstRESLableBkColor
        lbl_C1_SandP.BackColor = cstRESLableBkColor
        lbl_C2_SandP.BackColor = cstRESLableBkColor
        lbl_C3_SandP.BackColor = cstRESLableBkColor

        ' Both kit folders sit beside the executable, and the kit loaders build their file paths
        ' from these.
        g_KitDir = Application.StartupPath & "\" & "Res_Lib"
        g_CapDir = Application.StartupPath & "\" & "Cap_Lib"

        comboLibrary.Items.Clear()
        comboLibrary_Cap.Items.Clear()
        Dim strCurrRes As String
        For Each strCurrRes In IO.Directory.GetFiles(g_KitDir)
            ' Only .txt files, in any letter case, are offered, listed by name without extension;
            ' the loaders rebuild the path by appending .TXT.
            If IO.Path.GetExtension(strCurrRes).ToUpper = ".TXT" Then
                comboLibrary.Items.Add(IO.Path.GetFileNameWithoutExtension(strCurrRes))
            End If
        Next

        Dim strCurrCap As String
        For Each strCurrCap In IO.Directory.GetFiles(g_CapDir)
            If IO.Path.GetExtension(strCurrCap).ToUpper = ".TXT" Then
                comboLibrary_Cap.Items.Add(IO.Path.GetFileNameWithoutExtension(strCurrCap))
            End If
        Next

        'Load Setting
        My.Settings.Reload()
        ' The kit boxes had no items when their bound Text was first set, so the saved kits are
        ' selected here.
        comboLibrary.Text = My.Settings.TXT_COMBO_LIB
        comboLibrary_Cap.Text = My.Settings.TXT_COMBO_LIB_CAP

        ' The checked radio button's Click handler sets up the controls for that mode and loads its
        ' kit. The handlers are wired to Click, not CheckedChanged, so setting Checked alone would
        ' not do this; and they are called directly, as PerformClick does nothing while the form is
        ' not yet shown.
        If rbCapacitance.Checked Then
            rbCapacitance_Click(rbCapacitance, EventArgs.Empty)
        Else
            rbResistance_Click(rbResistance, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Parses resistor text such as 4K7 or 10K into ohms. Each M, K or R becomes a decimal point
    ''' when something follows it, the last such letter sets the multiplier, and every other
    ''' character is kept as part of the number. Returns False when the number cannot be converted,
    ''' leaving rValue unchanged. Empty or blank text returns True without assigning rValue.
    ''' </summary>
    Private Function TextToResistorValue(ByVal resTxt As String, ByRef rValue As Double) As Boolean
        Dim bResOK As Boolean = False
        ' Trimming first makes blank text count as empty below, and upper-casing lets lower-case
        ' k, m and r act as units.
        resTxt = Trim(resTxt)
        resTxt = resTxt.ToUpper
        If resTxt.Length > 0 Then
            Dim value As String = ""
            Dim unit As String = ""
            Dim index As Integer
            Dim chTemp As String
            Dim multiplier As Double
            unit = ""
            value = ""
            For index = 1 To resTxt.Length
                chTemp = GetChar(resTxt, index)
                chTemp = chTemp.ToUpper
                ' Example: 4K7 yields value 4.7 and unit K, so 4700 ohms. In 10K the K comes last,
                ' so no point is added and the result is 10 times 1000 = 10000. 1R5 gives 1.5
                ' ohms.
                If chTemp = "M" Or chTemp = "K" Or chTemp = "R" Then
                    If index < resTxt.Length Then
                        value = value & "."
                    End If
                    unit = chTemp
                Else
                    value = value & chTemp
                End If
            Next

            multiplier = 1
            ' R and no letter both keep the multiplier at 1; M scales by a million and K by a
            ' thousand.
            Select Case unit
                Case "M"
                    multiplier = 1000000.0#
                Case "K"
                    multiplier = 1000
                Case "R"
            End Select
            ' Text with two unit letters inside, such as 1K2K3, collects two points and fails
            ' conversion; the exception is caught and the function reports False.
            Try
                rValue = CType(value, Double)
                rValue = rValue * multiplier
                bResOK = True
            Catch ex As Exception
            End Try
        Else
            Return True
        End If

        Return bResOK
    End Function
    ''' <summary>
    ''' Reads the selected resistor kit file. Every comma-separated, non-blank token on any line
    ''' becomes one RES_UNIT in g_ResistorList and is echoed into tbLibDetail, three per line. A
    ''' single token that fails to parse abandons the load, empties both the list and the text box
    ''' and shows an error, so a kit is used whole or not at all.
    ''' </summary>
    Private Sub comboLibrary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboLibrary.SelectedIndexChanged
        ' Empty text means no kit is selected, and the previous list is kept. The radio handlers
        ' call this directly with Nothing arguments, which the method never reads.
        If comboLibrary.Text.Length = 0 Then
            Return
        End If
        g_KitPath = g_KitDir & "\" & comboLibrary.Text & ".TXT"
        ' Encoding.Default reads the file in the system's default code page.
        Dim reader As New System.IO.StreamReader(g_KitPath, System.Text.Encoding.Default)
        Dim strLine As String = ""
        Dim bRet As Boolean = True
        Dim index As Integer = 0
        tbLibDetail.Text = ""
        g_ResistorList.Clear()
        Do While Not reader.EndOfStream
            strLine = reader.ReadLine
            Dim strArray() As String = Split(strLine, ",")
            Dim strTemp As String
            Dim ii As Integer
            For ii = 0 To strArray.Length - 1
                strTemp = Trim(strArray(ii))
                ' Blank tokens, from doubled or trailing commas or empty lines, are skipped and do
                ' not count toward the three-per-line layout.
                If strTemp.Length > 0 Then
                    tbLibDetail.Text &= strTemp & "," & vbTab
                    index = index + 1
                    ' index counts tokens across the whole file, not per line, so the text box
                    ' wraps after every third value whatever the file's own line breaks.
                    If index >= 3 Then
                        index = 0
                        tbLibDetail.Text &= vbCrLf
                    End If
                    Dim valueTemp As Double
                    ' Exit Do leaves both loops at once, so later tokens are neither shown nor
                    ' added before the cleanup below.
                    If Not TextToResistorValue(strTemp, valueTemp) Then
                        bRet = False
                        Exit Do
                    End If
                    Dim resTemp As RES_UNIT
                    resTemp = New RES_UNIT(valueTemp, strTemp)
                    g_ResistorList.Add(resTemp)
                End If
            Next
        Loop
        ' The reader is closed before the error message, so the file is released while the message
        ' is showing.
        reader.Close()
        If Not bRet Then
            tbLibDetail.Text = ""
            g_ResistorList.Clear()
            MsgBox("Load Resistor List Error!")
        End If
    End Sub

    ''' <summary>
    ''' Tries each kit entry on its own. Unlike the pair and triple modes it does not skip
    ''' zero-valued entries; the guard below turns a zero entry against a zero target into an exact
    ''' match.
    ''' </summary>
    Public Sub Calculate_Single()
        Dim errRate As Double
        Dim errValue As Double
        lblState.Text = "Calculate: Single ..."
        lblState.Refresh()
        ProgressBar1.Minimum = 0
        ' The bar counts one step per kit entry, so it ends exactly at Maximum.
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        Dim resTemp As RES_UNIT
        Dim valTemp As VAL_UNIT
        For Each resTemp In g_ResistorList
            errValue = resTemp.rValue - g_DesiredValue

            ' With a zero target, a matching zero entry would give 0/0, so its rate is forced to 0
            ' percent. A nonzero entry against a zero target divides by zero and gets an infinite
            ' rate, which fails the tolerance test.
            If g_DesiredValue = 0 And errValue = 0 Then
                errRate = 0
            Else
                ' Example: entry 4700 against target 4K7 gives errValue 0 and rate 0. Entry 4K7
                ' against target 5000 gives -300 and -6 percent, which is rejected at the default
                ' 5 percent.
                errRate = (errValue / g_DesiredValue) * 100
            End If

            If Math.Abs(errRate) <= g_MaxErrorRate Then
                valTemp = New VAL_UNIT
                valTemp.ErrorRateAbs = Math.Abs(errRate)
                valTemp.ErrorRate = errRate
                valTemp.ErrorValue = errValue
                valTemp.type = CAL_TYPE.TYPE_SINGLE
                valTemp.Value = resTemp.rValue
                valTemp.Res(0) = resTemp.express
                valTemp.Express = resTemp.express
                g_ValueList.Add(valTemp)
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next

    End Sub

    ''' <summary>
    ''' Tries every unordered pair of nonzero kit entries in series, R1 + R2. The inner loop starts
    ''' at index, so each pair is tried once and every entry is also paired with itself. A kit
    ''' therefore needs only one copy of a value to offer two of it, and n entries give n(n+1)/2
    ''' pairs.
    ''' </summary>
    Public Sub Calculate_Serial()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Resistance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Serial ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            ' Zero-valued entries are left out of all pairs.
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then
                        ' Example: 1K and 2K2 give 3200. Against 3K3 the error is -100 and the
                        ' rate about -3.03 percent, kept at the default 5 percent.
                        Resistance = resTemp1.rValue + resTemp2.rValue
                        errValue = Resistance - g_DesiredValue
                        ' With a zero target this divides by zero. A nonzero sum then gives an
                        ' infinite rate and a zero sum gives NaN, and neither passes the tolerance
                        ' test, so nothing is kept.
                        errRate = (errValue / g_DesiredValue) * 100
                        If Math.Abs(errRate) <= g_MaxErrorRate Then
                            valTemp = New VAL_UNIT
                            valTemp.ErrorRateAbs = Math.Abs(errRate)
                            valTemp.ErrorRate = errRate
                            valTemp.ErrorValue = errValue
                            valTemp.type = CAL_TYPE.TYPE_SERIAL
                            valTemp.Value = Resistance
                            valTemp.Res(0) = resTemp1.express
                            valTemp.Res(1) = resTemp2.express
                            ' Res(2) is a String, so this stores the text 0; only the
                            ' serial-and-parallel panel reads the third slot.
                            valTemp.Res(2) = 0
                            valTemp.Express = resTemp1.express & " + " & resTemp2.express
                            g_ValueList.Add(valTemp)
                        End If
                    End If
                Next
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next


    End Sub

    ''' <summary>
    ''' Same pair walk as Calculate_Serial, but with the parallel formula R1*R2/(R1+R2), which for
    ''' positive entries is smaller than either one.
    ''' </summary>
    Public Sub Calculate_Parallel()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Resistance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Parallel ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then
                        ' Example: 10K || 10K = 100000000 / 20000 = 5000, and 10K || 4K7 is about
                        ' 3197.3.
                        Resistance = resTemp1.rValue * resTemp2.rValue / (resTemp1.rValue + resTemp2.rValue)
                        errValue = Resistance - g_DesiredValue
                        errRate = (errValue / g_DesiredValue) * 100
                        If Math.Abs(errRate) <= g_MaxErrorRate Then
                            valTemp = New VAL_UNIT
                            valTemp.ErrorRateAbs = Math.Abs(errRate)
                            valTemp.ErrorRate = errRate
                            valTemp.ErrorValue = errValue
                            valTemp.type = CAL_TYPE.TYPE_PARALLEL
                            valTemp.Value = Resistance
                            valTemp.Res(0) = resTemp1.express
                            valTemp.Res(1) = resTemp2.express
                            valTemp.Res(2) = 0
                            valTemp.Express = resTemp1.express & " || " & resTemp2.express
                            g_ValueList.Add(valTemp)
                        End If
                    End If
                Next
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Tries R1 || R2 in series with R3 over index &lt;= ii &lt;= iii. The parallel pair is
    ''' therefore each unordered pair once, and the series part is taken only from entries at or
    ''' after the second one in kit order, giving n(n+1)(n+2)/6 triples for n entries. The bar still
    ''' advances once per outer entry, so it moves unevenly.
    ''' </summary>
    Public Sub Calculate_SerialAndParallel()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim iii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Resistance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim resTemp3 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Serial and Parallel ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then
                        For iii = ii To listCnt - 1
                            resTemp3 = g_ResistorList(iii)
                            If resTemp3.rValue <> 0 Then

                                ' Example: 10K || 10K = 5000, plus 220 gives 5220. Against 5K2 the
                                ' error is 20 and the rate about 0.38 percent.
                                Resistance = resTemp1.rValue * resTemp2.rValue / (resTemp1.rValue + resTemp2.rValue)
                                Resistance += resTemp3.rValue

                                errValue = Resistance - g_DesiredValue
                                errRate = (errValue / g_DesiredValue) * 100
                                If Math.Abs(errRate) <= g_MaxErrorRate Then
                                    valTemp = New VAL_UNIT
                                    valTemp.ErrorRateAbs = Math.Abs(errRate)
                                    valTemp.ErrorRate = errRate
                                    valTemp.ErrorValue = errValue
                                    valTemp.type = CAL_TYPE.TYPE_SERIALANDPARALLEL
                                    valTemp.Value = Resistance
                                    valTemp.Res(0) = resTemp1.express
                                    valTemp.Res(1) = resTemp2.express
                                    valTemp.Res(2) = resTemp3.express
                                    valTemp.Express = "( " & resTemp1.express & " || " & resTemp2.express & " ) + " & resTemp3.express
                                    g_ValueList.Add(valTemp)
                                End If
                            End If
                        Next
                    End If
                Next
            End If

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Orders g_ValueList in place by ErrorRateAbs, smallest first, using an exchange sort. For
    ''' each position it compares every later entry and swaps whenever the later one is smaller, so
    ''' the position ends holding the minimum of the rest. Cost grows with the square of the result
    ''' count, and entries with equal rates may change their relative order.
    ''' </summary>
    Private Sub SortListByErrorRate()
        If g_ValueList.Count < 2 Then
            Return
        End If
        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim valTemp1 As VAL_UNIT
        Dim valTemp2 As VAL_UNIT
        listCnt = g_ValueList.Count
        lblState.Text = "Calculate: Sort List ..."
        lblState.Refresh()
        ProgressBar1.Minimum = 0
        ' The outer loop runs Count-1 times, so Maximum is Count-1 and the bar ends full.
        ProgressBar1.Maximum = g_ValueList.Count - 1
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 2
            valTemp1 = g_ValueList(index)
            For ii = index + 1 To listCnt - 1
                valTemp2 = g_ValueList(ii)
                If valTemp1.ErrorRateAbs > valTemp2.ErrorRateAbs Then
                    g_ValueList(index) = valTemp2
                    g_ValueList(ii) = valTemp1
                    ' After a swap, valTemp1 is re-read so later comparisons use the new, smaller
                    ' occupant of this position.
                    valTemp1 = g_ValueList(index)
                End If
            Next
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Appends one row per result in g_ValueList order, so row indices match list indices for
    ''' lstResult_SelectedIndexChanged. It does not clear the rows first; btGo_Click does that. The
    ''' columns are the signed rate with two decimals and a percent sign, the error, the combined
    ''' value and the expression.
    ''' </summary>
    Private Sub DisplayList()
        Dim item1 As ListViewItem
        Dim valTemp As VAL_UNIT
        For Each valTemp In g_ValueList
            item1 = lstResult.Items.Add(valTemp.ErrorRate.ToString("F2") & "%")
            item1.SubItems.Add(valTemp.ErrorValue.ToString("F2"))
            item1.SubItems.Add(valTemp.Value.ToString("F2"))
            item1.SubItems.Add(valTemp.Express)
        Next
    End Sub

    ''' <summary>
    ''' Capacitance version: error and value are in farads, so they go through
    ''' CapValueToFitUnitValue to read as uF, nF or pF.
    ''' </summary>
    Private Sub DisplayList_Cap()
        Dim item1 As ListViewItem
        Dim valTemp As VAL_UNIT

        For Each valTemp In g_ValueList
            item1 = lstResult.Items.Add(valTemp.ErrorRate.ToString("F2") & "%")
            item1.SubItems.Add(CapValueToFitUnitValue(valTemp.ErrorValue))
            item1.SubItems.Add(CapValueToFitUnitValue(valTemp.Value))
            item1.SubItems.Add(valTemp.Express)
        Next
    End Sub

    ''' <summary>
    ''' Formats a value in farads with two decimals, in the largest of uF, nF or pF that its
    ''' magnitude reaches. The magnitude picks the unit while the sign is kept, so a negative error
    ''' formats like its positive counterpart. Example: 4.7E-6 gives 4.70uF, 1E-7 gives 100.00nF,
    ''' -3.3E-11 gives -33.00pF, and 0 falls through to 0.00pF.
    ''' </summary>
    Private Function CapValueToFitUnitValue(ByVal dblValue As Double) As String
        Dim value As Double
        Dim strRet As String = ""
        value = Math.Abs(dblValue)
        If value >= 0.000001 Then
            dblValue = dblValue * 1000000.0#
            strRet = dblValue.ToString("F2") & "uF"
        ElseIf value >= 0.000000001 Then
            dblValue = dblValue * 1000000000.0#
            strRet = dblValue.ToString("F2") & "nF"
        Else
            dblValue = dblValue * 1000000000000.0#
            strRet = dblValue.ToString("F2") & "pF"
        End If
        Return strRet
    End Function

    ''' <summary>
    ''' Returns the characters before the first percent sign, or the whole string if there is none:
    ''' 5% gives 5 and 2.5 gives 2.5. It does no numeric check itself. btGo_Click converts the
    ''' result to Double when assigning it, and that conversion is what fails on bad text.
    ''' </summary>
    Private Function GetMaxErrorRateFromString(ByVal strMaxError As String) As String
        Dim RetString As String = ""
        Dim achar As Char
        Dim ii As Integer
        With strMaxError
            For ii = 0 To .Length - 1 Step 1
                achar = strMaxError.Chars(ii)
                If achar <> "%" Then
                    RetString = RetString & achar
                Else
                    Exit For
                End If

            Next ii
        End With
        Return RetString
    End Function

    ''' <summary>
    ''' Runs one search. The tolerance and the desired value are parsed before anything is cleared.
    ''' Resistance and capacitance use separate text boxes, parsers and calculators, but share
    ''' g_ValueList, the sort and the row selection.
    ''' </summary>
    Private Sub btGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGo.Click
        If Not rbCapacitance.Checked Then

            Try
                ' Assigning the returned String to a Double converts it. Empty or non-numeric text
                ' throws there and is caught before the assignment completes, so g_MaxErrorRate
                ' keeps its previous value.
                g_MaxErrorRate = GetMaxErrorRateFromString(comboMaxErrorRate.Text)
            Catch ex As Exception
                MsgBox("Max Error Rate Invalid!")
                Return
            End Try

            ' Empty desired text passes here without being assigned, so g_DesiredValue keeps the
            ' value from the previous Go, or zero before the first.
            If Not TextToResistorValue(tbDesiredValue.Text, g_DesiredValue) Then
                MsgBox("Input Invalid!")
                Return
            End If
            lstResult.Items.Clear()
            ' Every enabled mode appends to this one list, and it is sorted once after all of them
            ' have run. It is cleared with the rows, so a refused Go leaves both as they were.
            g_ValueList.Clear()
            lblState.Text = ""

            ' Each checked mode appends its matches. With no mode checked the list stays empty and
            ' Done is still shown.
            If chkMode_Single.Checked Then
                Calculate_Single()
            End If

            If chkMode_Serial.Checked Then
                Calculate_Serial()
            End If

            If chkMode_Parallel.Checked Then
                Calculate_Parallel()
            End If
            If chkMode_SerialParallel.Checked Then
                Calculate_SerialAndParallel()
            End If

        Else    'Capacitance

            Try
                g_MaxErrorRate = GetMaxErrorRateFromString(comboMaxErrorRate_Cap.Text)
            Catch ex As Exception
                MsgBox("Max Error Rate Invalid!")
                Return
            End Try

            ' Unlike the resistor parser, TextToCapValue rejects empty text, so a blank
            ' capacitance target is refused.
            If Not TextToCapValue(tbDesiredValue_Cap.Text, g_DesiredValue) Then
                MsgBox("Input Invalid!")
                Return
            End If
            lstResult.Items.Clear()
            g_ValueList.Clear()
            lblState.Text = ""

            If chkMode_Single.Checked Then
                Calculate_Single_Cap()
            End If

            If chkMode_Serial.Checked Then
                Calculate_Serial_Cap()
            End If

            If chkMode_Parallel.Checked Then
                Calculate_Parallel_Cap()
            End If
            If chkMode_SerialParallel.Checked Then
                Calculate_SerialAndParallel_Cap()
            End If

        End If


        ' Sorting must finish before display, because rows are added in list order and selection
        ' maps a row index straight back to g_ValueList.
        SortListByErrorRate()
        If Not rbCapacitance.Checked Then
            DisplayList()
        Else
            DisplayList_Cap()
        End If

        If lstResult.Items.Count > 0 Then
            ' Selecting the best row raises lstResult.SelectedIndexChanged, which fills the detail
            ' panel for it.
            lstResult.SelectedIndices.Add(0)
        End If
        lblState.Text = "Calculate: Done."
    End Sub

    ''' <summary>
    ''' Shows the selected result's value, error and parts. The row index is used directly as an
    ''' index into g_ValueList, which holds only because DisplayList added the rows in list order.
    ''' Every detail panel is hidden first, then the one matching the result's type and the current
    ''' mode is shown. With nothing selected, the previous details stay.
    ''' </summary>
    Private Sub lstResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstResult.SelectedIndexChanged
        If lstResult.SelectedIndices.Count > 0 Then
            Dim valTemp As VAL_UNIT
            ' Only the first selected row is shown when several are selected.
            valTemp = g_ValueList(lstResult.SelectedIndices(0))
            Panel_Bk.Visible = False
            Panel_Res_1.Visible = False
            Panel_Res_2.Visible = False
            Panel_Res_3.Visible = False
            Panel_Res_4.Visible = False
            Panel_Cap_1.Visible = False
            Panel_Cap_2.Visible = False
            Panel_Cap_3.Visible = False
            Panel_Cap_4.Visible = False
            ' The mode is read from the radio button at display time. Switching modes clears the
            ' rows, so a row is never shown in the other mode's format.
            If Not rbCapacitance.Checked Then   'Resistance
                lblDetail_Value.Text = valTemp.Value.ToString("F2")
                lblDetail_ErrorValue.Text = valTemp.ErrorValue.ToString("F2")
                lblDetail_ErrorRate.Text = valTemp.ErrorRate.ToString("F2") & "%"
                Select Case valTemp.type
                    Case CAL_TYPE.TYPE_SINGLE
                        lbl_R1_single.Text = valTemp.Res(0)
                        Panel_Res_1.Visible = True
                    Case CAL_TYPE.TYPE_SERIAL
                        lbl_R1_Serial.Text = valTemp.Res(0)
                        lbl_R2_Serial.Text = valTemp.Res(1)
                        Panel_Res_2.Visible = True
                    Case CAL_TYPE.TYPE_PARALLEL
                        lbl_R1_Parallel.Text = valTemp.Res(0)
                        lbl_R2_Parallel.Text = valTemp.Res(1)
                        Panel_Res_3.Visible = True
                    Case CAL_TYPE.TYPE_SERIALANDPARALLEL
                        lbl_R1_SandP.Text = valTemp.Res(0)
                        lbl_R2_SandP.Text = valTemp.Res(1)
                        lbl_R3_SandP.Text = valTemp.Res(2)
                        Panel_Res_4.Visible = True
                End Select
            Else    'Capacitance
                ' Values are in farads and are shown with a fitted unit; the rate is already a
                ' percent.
                lblDetail_Value.Text = CapValueToFitUnitValue(valTemp.Value)
                lblDetail_ErrorValue.Text = CapValueToFitUnitValue(valTemp.ErrorValue)
                lblDetail_ErrorRate.Text = valTemp.ErrorRate.ToString("F2") & "%"
                Select Case valTemp.type
                    Case CAL_TYPE.TYPE_SINGLE
                        lbl_C1_Single.Text = valTemp.Res(0)
                        Panel_Cap_1.Visible = True
                    Case CAL_TYPE.TYPE_SERIAL
                        lbl_C1_Serial.Text = valTemp.Res(0)
                        lbl_C2_Serial.Text = valTemp.Res(1)
                        Panel_Cap_2.Visible = True
                    Case CAL_TYPE.TYPE_PARALLEL
                        lbl_C1_Parallel.Text = valTemp.Res(0)
                        lbl_C2_Parallel.Text = valTemp.Res(1)
                        Panel_Cap_3.Visible = True
                    Case CAL_TYPE.TYPE_SERIALANDPARALLEL
                        lbl_C1_SandP.Text = valTemp.Res(0)
                        lbl_C2_SandP.Text = valTemp.Res(1)
                        lbl_C3_SandP.Text = valTemp.Res(2)
                        Panel_Cap_4.Visible = True
                End Select
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        System.Diagnostics.Process.Start("http://www.ralnovex.com")
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Cursor.Current lasts only until the next cursor update, so it is set again on every move
        ' over the picture.
        Cursor.Current = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Shared by both desired-value boxes; pressing Enter starts a search exactly as clicking Go
    ''' does.
    ''' </summary>
    Private Sub tbDesiredValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbDesiredValue.KeyDown, tbDesiredValue_Cap.KeyDown
        If e.KeyCode = Keys.Enter Then
            btGo.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Switches the form to resistance mode. It retitles the group boxes and the result column,
    ''' shows only the resistance input controls, hides every detail panel behind the blank one,
    ''' clears old results and reloads the resistor kit. The reload is needed because g_ResistorList
    ''' may still hold capacitor values from the other mode.
    ''' </summary>
    Private Sub rbResistance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbResistance.Click
        GroupBox1.Text = "Resistance Kit"
        GroupBox2.Text = "Resistance Calculate"
        Label1.Text = "Desired Resistance"
        lstResult.Columns(3).Text = "Resistance"
        comboLibrary_Cap.Visible = False
        comboLibrary.Visible = True
        tbDesiredValue_Cap.Visible = False
        tbDesiredValue.Visible = True
        comboMaxErrorRate.Visible = True
        comboMaxErrorRate_Cap.Visible = False


        'Clear Display
        Panel_Bk.Visible = True
        Panel_Res_1.Visible = False
        Panel_Res_2.Visible = False
        Panel_Res_3.Visible = False
        Panel_Res_4.Visible = False
        Panel_Cap_1.Visible = False
        Panel_Cap_2.Visible = False
        Panel_Cap_3.Visible = False
        Panel_Cap_4.Visible = False

        tbLibDetail.Text = ""
        lblDetail_Value.Text = ""
        lblDetail_ErrorValue.Text = ""
        lblDetail_ErrorRate.Text = ""
        lstResult.Items.Clear()

        ' Called directly rather than through the event, so the kit reloads even though the
        ' selected index did not change.
        comboLibrary_SelectedIndexChanged(Nothing, Nothing)

        ' Set explicitly so the checked state matches the mode just set up, including when called
        ' from Form1_Load.
        rbResistance.Checked = True
    End Sub

    ''' <summary>
    ''' Capacitance counterpart of rbResistance_Click; it reloads the capacitor kit into the shared
    ''' g_ResistorList for the same reason.
    ''' </summary>
    Private Sub rbCapacitance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCapacitance.Click
        GroupBox1.Text = "Capacitance Kit"
        GroupBox2.Text = "Capacitance Calculate"
        Label1.Text = "Desired Capacitance"
        lstResult.Columns(3).Text = "Capacitance"
        comboLibrary_Cap.Visible = True
        comboLibrary.Visible = False
        tbDesiredValue_Cap.Visible = True
        tbDesiredValue.Visible = False
        comboMaxErrorRate.Visible = False
        comboMaxErrorRate_Cap.Visible = True

        'Clear Display
        Panel_Bk.Visible = True
        Panel_Res_1.Visible = False
        Panel_Res_2.Visible = False
        Panel_Res_3.Visible = False
        Panel_Res_4.Visible = False
        Panel_Cap_1.Visible = False
        Panel_Cap_2.Visible = False
        Panel_Cap_3.Visible = False
        Panel_Cap_4.Visible = False

        tbLibDetail.Text = ""
        lblDetail_Value.Text = ""
        lblDetail_ErrorValue.Text = ""
        lblDetail_ErrorRate.Text = ""
        lstResult.Items.Clear()

        comboLibrary_Cap_SelectedIndexChanged(Nothing, Nothing)

        rbCapacitance.Checked = True
    End Sub

    ''' <summary>
    ''' Parses capacitor text into farads. U, N or P becomes a decimal point and sets micro, nano or
    ''' pico, with the last such letter winning; F is ignored, and a point left at the end is
    ''' removed. Without a unit letter the number is taken as farads. Empty text, or text that does
    ''' not convert, returns False and leaves capValue unchanged.
    ''' </summary>
    Private Function TextToCapValue(ByVal capTxt As String, ByRef capValue As Double) As Boolean
        Dim bResOK As Boolean = False
        capTxt = Trim(capTxt)
        capTxt = capTxt.ToUpper
        If capTxt.Length > 0 Then
            Dim ivalue As String = ""
            Dim index As Integer
            Dim chTemp As Char
            Dim multiplier As Double

            ivalue = ""

            multiplier = 1
            For index = 1 To capTxt.Length
                chTemp = GetChar(capTxt, index)
                Select Case chTemp
                    ' Example: 4U7 becomes 4.7 times 1E-6 = 4.7E-6 farads; 100NF becomes 100
                    ' followed by a point, with the F dropped.
                    Case "U"c : ivalue &= "." : multiplier = 0.000001
                    Case "N"c : ivalue &= "." : multiplier = 0.000000001
                    Case "P"c : ivalue &= "." : multiplier = 0.000000000001
                    Case "F"c
                    Case Else
                        ivalue &= chTemp
                End Select
            Next

            ' The point added by a final unit letter is cut here, so 100N reads as 100 and gives
            ' 1E-7 farads; 10UF likewise gives 1E-5.
            If Strings.Right(ivalue, 1) = "." Then
                ivalue = Strings.Left(ivalue, ivalue.Length - 1)
            End If


            Try
                capValue = CType(ivalue, Double)
                capValue = capValue * multiplier
                bResOK = True
            Catch ex As Exception

            End Try
        End If

        Return bResOK
    End Function

    ''' <summary>
    ''' Capacitor counterpart of comboLibrary_SelectedIndexChanged. It uses the same token rules,
    ''' the three-per-line echo and the all-or-nothing load, but parses values with TextToCapValue
    ''' and stores them as RES_UNIT entries in the same g_ResistorList.
    ''' </summary>
    Private Sub comboLibrary_Cap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboLibrary_Cap.SelectedIndexChanged
        If comboLibrary_Cap.Text.Length = 0 Then
            Return
        End If
        g_CapPath = g_CapDir & "\" & comboLibrary_Cap.Text & ".TXT"
        Dim reader As New System.IO.StreamReader(g_CapPath, System.Text.Encoding.Default)
        Dim strLine As String = ""
        Dim bRet As Boolean = True
        Dim index As Integer = 0
        tbLibDetail.Text = ""
        g_ResistorList.Clear()
        Do While Not reader.EndOfStream
            strLine = reader.ReadLine
            Dim strArray() As String = Split(strLine, ",")
            Dim strTemp As String
            Dim ii As Integer
            For ii = 0 To strArray.Length - 1
                strTemp = Trim(strArray(ii))
                If strTemp.Length > 0 Then
                    tbLibDetail.Text &= strTemp & "," & vbTab
                    index = index + 1
                    If index >= 3 Then
                        index = 0
                        tbLibDetail.Text &= vbCrLf
                    End If

                    Dim valueTemp As Double
                    If Not TextToCapValue(strTemp, valueTemp) Then
                        bRet = False
                        Exit Do
                    End If
                    Dim resTemp As RES_UNIT
                    resTemp = New RES_UNIT(valueTemp, strTemp)
                    g_ResistorList.Add(resTemp)
                End If
            Next
        Loop
        reader.Close()
        If Not bRet Then
            tbLibDetail.Text = ""
            g_ResistorList.Clear()
            MsgBox("Load Capacitance List Error!")
        End If
    End Sub

    ''' <summary>
    ''' Single-part search for capacitors; its logic matches Calculate_Single, with values in
    ''' farads.
    ''' </summary>
    Public Sub Calculate_Single_Cap()
        Dim errRate As Double
        Dim errValue As Double
        lblState.Text = "Calculate: Single ..."
        lblState.Refresh()
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        Dim resTemp As RES_UNIT
        Dim valTemp As VAL_UNIT
        For Each resTemp In g_ResistorList
            errValue = resTemp.rValue - g_DesiredValue

            If g_DesiredValue = 0 And errValue = 0 Then
                errRate = 0
            Else
                errRate = (errValue / g_DesiredValue) * 100
            End If

            If Math.Abs(errRate) <= g_MaxErrorRate Then
                valTemp = New VAL_UNIT
                valTemp.ErrorRateAbs = Math.Abs(errRate)
                valTemp.ErrorRate = errRate
                valTemp.ErrorValue = errValue
                valTemp.type = CAL_TYPE.TYPE_SINGLE
                valTemp.Value = resTemp.rValue
                valTemp.Res(0) = resTemp.express
                valTemp.Express = resTemp.express
                g_ValueList.Add(valTemp)
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Pairs are walked as in Calculate_Serial, but capacitors in series combine as C1*C2/(C1+C2).
    ''' </summary>
    Public Sub Calculate_Serial_Cap()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Capacitance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Serial ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then

                        ' Example: 10N and 10N give 1E-16 / 2E-8 = 5E-9 farads, shown as 5.00nF.
                        Capacitance = (resTemp1.rValue * resTemp2.rValue) / (resTemp1.rValue + resTemp2.rValue)
                        errValue = Capacitance - g_DesiredValue
                        errRate = (errValue / g_DesiredValue) * 100

                        If Math.Abs(errRate) <= g_MaxErrorRate Then
                            valTemp = New VAL_UNIT
                            valTemp.ErrorRateAbs = Math.Abs(errRate)
                            valTemp.ErrorRate = errRate
                            valTemp.ErrorValue = errValue
                            valTemp.type = CAL_TYPE.TYPE_SERIAL
                            valTemp.Value = Capacitance
                            valTemp.Res(0) = resTemp1.express
                            valTemp.Res(1) = resTemp2.express
                            valTemp.Res(2) = 0
                            valTemp.Express = resTemp1.express & " + " & resTemp2.express
                            g_ValueList.Add(valTemp)
                        End If
                    End If
                Next
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Capacitors in parallel add, so this mode sums the pair; the pair walk and the zero skip
    ''' match Calculate_Parallel.
    ''' </summary>
    Public Sub Calculate_Parallel_Cap()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Capacitance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Parallel ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then
                        ' Example: 4U7 and 1U give 5.7E-6 farads. Against 5U6 the rate is about
                        ' +1.79 percent.
                        Capacitance = resTemp1.rValue + resTemp2.rValue
                        errValue = Capacitance - g_DesiredValue
                        errRate = (errValue / g_DesiredValue) * 100
                        If Math.Abs(errRate) <= g_MaxErrorRate Then
                            valTemp = New VAL_UNIT
                            valTemp.ErrorRateAbs = Math.Abs(errRate)
                            valTemp.ErrorRate = errRate
                            valTemp.ErrorValue = errValue
                            valTemp.type = CAL_TYPE.TYPE_PARALLEL
                            valTemp.Value = Capacitance
                            valTemp.Res(0) = resTemp1.express
                            valTemp.Res(1) = resTemp2.express
                            valTemp.Res(2) = 0
                            valTemp.Express = resTemp1.express & " || " & resTemp2.express
                            g_ValueList.Add(valTemp)
                        End If
                    End If
                Next
            End If
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Triples are walked as in Calculate_SerialAndParallel. Here the first two capacitors are
    ''' summed as a parallel pair, and that sum is then put in series with the third.
    ''' </summary>
    Public Sub Calculate_SerialAndParallel_Cap()
        If g_ResistorList.Count < 1 Then
            Return
        End If

        Dim listCnt As Integer
        Dim index As Integer
        Dim ii As Integer
        Dim iii As Integer
        Dim errRate As Double
        Dim errValue As Double
        Dim Capacitance As Double
        Dim resTemp1 As RES_UNIT
        Dim resTemp2 As RES_UNIT
        Dim resTemp3 As RES_UNIT
        Dim valTemp As VAL_UNIT


        listCnt = g_ResistorList.Count
        lblState.Text = "Calculate: Serial and Parallel ..."
        lblState.Refresh()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = g_ResistorList.Count
        ProgressBar1.Value = 0
        For index = 0 To listCnt - 1
            resTemp1 = g_ResistorList(index)
            If resTemp1.rValue <> 0 Then
                For ii = index To listCnt - 1
                    resTemp2 = g_ResistorList(ii)
                    If resTemp2.rValue <> 0 Then
                        For iii = ii To listCnt - 1
                            resTemp3 = g_ResistorList(iii)
                            If resTemp3.rValue <> 0 Then

                                Capacitance = resTemp1.rValue + resTemp2.rValue
                                ' Example: 10N + 10N = 20N; in series with 10N this gives 2E-16 /
                                ' 3E-8, about 6.67E-9 farads.
                                Capacitance = (Capacitance * resTemp3.rValue) / (Capacitance + resTemp3.rValue)

                                errValue = Capacitance - g_DesiredValue
                                errRate = (errValue / g_DesiredValue) * 100
                                If Math.Abs(errRate) <= g_MaxErrorRate Then
                                    valTemp = New VAL_UNIT
                                    valTemp.ErrorRateAbs = Math.Abs(errRate)
                                    valTemp.ErrorRate = errRate
                                    valTemp.ErrorValue = errValue
                                    valTemp.type = CAL_TYPE.TYPE_SERIALANDPARALLEL
                                    valTemp.Value = Capacitance
                                    valTemp.Res(0) = resTemp1.express
                                    valTemp.Res(1) = resTemp2.express
                                    valTemp.Res(2) = resTemp3.express
                                    valTemp.Express = "( " & resTemp1.express & " || " & resTemp2.express & " ) + " & resTemp3.express
                                    g_ValueList.Add(valTemp)
                                End If
                            End If
                        Next
                    End If
                Next
            End If

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()
        Next
    End Sub
End Class
