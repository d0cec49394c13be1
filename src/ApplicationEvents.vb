Namespace My

    ''' <summary>
    ''' The start: frmStep3 by default, frmStep4 or frmStep5 when 4 or 5 is the first argument.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Select Case If(CommandLineArgs.Count > 0, CommandLineArgs(0), "")
                Case "4" : MainForm = Global.AccessDB_Part1_Step3.frmStep4
                Case "5" : MainForm = Global.AccessDB_Part1_Step3.frmStep5
                Case Else : MainForm = Global.AccessDB_Part1_Step3.frmStep3
            End Select
        End Sub

    End Class

End Namespace
