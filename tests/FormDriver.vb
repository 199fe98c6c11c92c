''' <summary>
''' Drives Form1 as a person does: it shows a new window, finds its controls by name and clicks its
''' buttons. A file dialog or message box that a click opens is answered from a timer that ticks
''' inside its modal loop; under Mono each of them is a Form in Application.OpenForms.
''' </summary>
Public NotInheritable Class FormDriver
    Implements IDisposable

    Public ReadOnly Window As New Form1()
    ''' <summary>The text of each message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private answering As Boolean

    Public Sub New()
        Window.Show()
        Application.DoEvents()
    End Sub

    Public Function Find(Of T As Control)(name As String) As T
        Return DirectCast(Window.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Text(name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public Sub Type(name As String, value As String)
        Find(Of Control)(name).Text = value
    End Sub

    Public Sub Check(name As String)
        Find(Of RadioButton)(name).Checked = True
    End Sub

    Public Function Shown(name As String) As Boolean
        Return Find(Of Control)(name).Visible
    End Function

    ''' <summary>
    ''' Clicks a button. A file dialog that opens gets fileName typed into its File name box and
    ''' then its Save or Open button, or its Cancel button where fileName is Nothing; a message box
    ''' gets OK.
    ''' </summary>
    Public Sub Click(button As String, Optional fileName As String = Nothing)
        Using ticker As New Timer With {.Interval = 50}
            AddHandler ticker.Tick, Sub() Answer(fileName)
            ticker.Start()
            Find(Of Button)(button).PerformClick()
        End Using
    End Sub

    Private Sub Answer(fileName As String)
        If answering Then Return
        answering = True
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot Window)
        If dialog Is Nothing Then
        ElseIf dialog.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
            dialog.AcceptButton.PerformClick()
        ElseIf fileName Is Nothing Then
            dialog.CancelButton.PerformClick()
        Else
            dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
            dialog.AcceptButton.PerformClick()
        End If
        answering = False
    End Sub

    ''' <summary>Clicks Generate, saves the script in a new folder and returns its lines.</summary>
    Public Function Generate() As String()
        Dim scad = NewPath("walls.SCAD")
        Click("Button1", scad)
        Assert.Equal("Process Complete", Text("Notes"))
        Return File.ReadAllLines(scad)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub

    ''' <summary>A path in a new empty folder of its own.</summary>
    Public Shared Function NewPath(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function
End Class
