Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Names Form1 as the window the program opens at its start.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Form1
        End Sub
    End Class
End Namespace
