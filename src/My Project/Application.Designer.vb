Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.IfaceConfig.FrmMain()
        End Sub
    End Class
End Namespace
