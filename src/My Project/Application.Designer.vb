Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Pos_Batch_Photos_Resizer.FrmPosBatchPhotosResizer
        End Sub
    End Class
End Namespace
