Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Form1 becomes the startup form the application framework creates.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._7k_dio_latch.Form1
        End Sub

    End Class

End Namespace
