Namespace My

    'Inicio de la aplicación: la pantalla es el formulario principal.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FilaVirtual_videos.p_pantalla
        End Sub
    End Class
End Namespace
