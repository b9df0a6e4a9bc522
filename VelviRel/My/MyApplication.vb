Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The default instance is used, the same window other forms set as MdiParent.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.VelviRel.frmMDIMain
        End Sub

    End Class

End Namespace
