Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SAR_CommVS.SARComm
        End Sub
    End Class
End Namespace
