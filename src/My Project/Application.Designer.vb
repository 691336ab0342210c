Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GTA_DW_Mod_Custom_Settings_Editor.Form1
        End Sub
    End Class
End Namespace
