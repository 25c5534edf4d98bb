Namespace My
    ''' <summary>
    ''' Tells My.Application which form opens at start.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ResCapCalculator.Form1
        End Sub
    End Class
End Namespace
