''' <summary>
''' The child process of the Exit test: shows Form1 as the program does and clicks Exit once the
''' window is up.
''' </summary>
Public Module ExitChild
    Public Sub Main()
        Dim form As New Form1()
        AddHandler form.Shown, Sub() DirectCast(form.Controls.Find("Button2", True)(0), Button).PerformClick()
        Application.Run(form)
        Environment.Exit(3)
    End Sub
End Module
