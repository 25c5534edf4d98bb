Imports System.Reflection

''' <summary>
''' Each test opens Form1 as the program does, on kit files that it writes beside the test exe
''' (Application.StartupPath, where Form1_Load looks for them) and removes afterwards.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Private ReadOnly written As New List(Of String)
    Friend Form As Form1

    Friend Sub Kit(ByVal folder As String, ByVal fileName As String, ByVal text As String)
        Dim path = IO.Path.Combine(Application.StartupPath, folder, fileName)
        IO.File.WriteAllText(path, text)
        written.Add(path)
    End Sub

    ''' <summary>Opens a new Form1; fresh starts from the default settings.</summary>
    Friend Function Open(Optional ByVal fresh As Boolean = True) As Form1
        If fresh Then
            ResCapCalculator.My.MySettings.Default.Reset()
            ResCapCalculator.My.MySettings.Default.Save()
        End If
        Form = New Form1
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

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

    ''' <summary>Runs act while a timer closes each message box that it opens, and counts them.</summary>
    Friend Function Boxes(ByVal act As Action) As Integer
        Dim closed = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot Form AndAlso o.Visible).ToList()
                                       box.Close()
                                       closed += 1
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return closed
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
        If Form IsNot Nothing Then Shut()
        written.ForEach(AddressOf IO.File.Delete)
    End Sub
End Class
