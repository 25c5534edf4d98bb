Imports System.Reflection

''' <summary>
''' Each test opens Form1 as the program does, on kit files that it writes beside the test exe
''' (Application.StartupPath, where Form1_Load looks for them) and removes afterwards.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Private ReadOnly written As New List(Of String)
    Private ReadOnly closer As New Timer With {.Interval = 100}
    Private boxesClosed As Integer
    Friend Form As Form1

    ''' <summary>Message boxes are modal: while a form is open, a timer closes each one and counts it.</summary>
    Public Sub New()
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot Form AndAlso o.Visible).ToList()
                                        box.Close()
                                        boxesClosed += 1
                                    Next
                                End Sub
    End Sub

    Friend Sub Kit(ByVal folder As String, ByVal fileName As String, ByVal text As String)
        Dim path = IO.Path.Combine(Application.StartupPath, folder, fileName)
        IO.File.WriteAllText(path, text)
        written.Add(path)
    End Sub

    ''' <summary>Opens a new Form1; fresh starts from the default settings with no settings file, as a new user.</summary>
    Friend Sub Open(Optional ByVal fresh As Boolean = True)
        If fresh Then
            Dim settings = ResCapCalculator.My.MySettings.Default
            ' Mono's Reset only resets the values that were read already.
            Dim unused = settings.CHK_SINGLE
            settings.Reset()
            ' Mono keeps the settings file in a folder named after the test assembly, under a company folder.
            Dim data = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            For Each folder In IO.Directory.GetDirectories(data).SelectMany(Function(d) IO.Directory.GetDirectories(d, "ResCapCalculator.Tests*"))
                IO.File.Delete(IO.Path.Combine(folder, "user.config"))
            Next
        End If
        Form = New Form1
        closer.Start()
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens a fresh form in the given mode with the kit TestKit of these entries selected.</summary>
    Friend Sub OpenOn(ByVal entries As String, ByVal capacitance As Boolean)
        Kit(If(capacitance, "Cap_Lib", "Res_Lib"), "TestKit.TXT", entries)
        Open()
        If capacitance Then
            Form.comboLibrary_Cap.Text = "TestKit"
            Form.rbCapacitance.PerformClick()
        Else
            Form.comboLibrary.Text = "TestKit"
        End If
    End Sub

    ''' <summary>Closes the form as the user does, which saves the settings.</summary>
    Friend Sub Shut()
        Dim controls = AllControls(Form).ToList()
        Form.Close()
        Form = Nothing
        ' Mono leaves a closed form's bindings listening to My.Settings, where they would answer
        ' the next test's Reset and Reload; in the program one form lives as long as the run.
        controls.ForEach(Sub(c) c.DataBindings.Clear())
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(AddressOf AllControls).Concat({parent})
    End Function

    ''' <summary>Runs act and counts the message boxes that it opened.</summary>
    Friend Function Boxes(ByVal act As Action) As Integer
        Dim before = boxesClosed
        act()
        Return boxesClosed - before
    End Function

    ''' <summary>Sets up a calculation in the active mode; Go is clicked by the caller.</summary>
    Friend Sub Ask(ByVal desired As String, ByVal tolerance As String, ByVal serialAndParallel As Boolean)
        If Form.rbCapacitance.Checked Then
            Form.tbDesiredValue_Cap.Text = desired
            Form.comboMaxErrorRate_Cap.Text = tolerance
        Else
            Form.tbDesiredValue.Text = desired
            Form.comboMaxErrorRate.Text = tolerance
        End If
        Form.chkMode_SerialParallel.Checked = serialAndParallel
    End Sub

    ''' <summary>The result rows, each as its columns joined by " | ".</summary>
    Friend Function Rows() As List(Of String)
        Return Form.lstResult.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>Selects the one result row whose expression column is expr.</summary>
    Friend Sub Pick(ByVal expr As String)
        Form.lstResult.SelectedIndices.Clear()
        Form.lstResult.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(3).Text = expr).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Presses Enter in a box, as a user does.</summary>
    Friend Sub Enter(ByVal box As Control)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        If Form IsNot Nothing Then Shut()
        written.ForEach(AddressOf IO.File.Delete)
    End Sub
End Class
