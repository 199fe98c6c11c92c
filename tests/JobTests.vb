''' <summary>One test for each job of ../shared/JOBS.md, through Form1 as a person uses it.</summary>
Public Class JobTests
    <Fact>
    Public Sub StartShowsTitleVersionAndRoofPitches()
        Using d As New FormDriver()
            ' The driver's constructor has already shown the window and pumped its messages, so
            ' these are the values a person sees at start.
            Assert.Equal("Basic Building Walls and Rafters", d.Window.Text)
            Assert.Equal("Version 0.07  22JUL22", d.Text("Label12"))
            ' Only items 0, 8 and 15 of the pitch list are spot-checked; the starting pitch is
            ' checked through Text, so it must match an item's text exactly.
            Dim pitch = d.Find(Of ComboBox)("ComboBox1")
            Assert.Equal(16, pitch.Items.Count)
            Assert.Equal("Peaked - 00.00° - Flat", pitch.Items(0))
            Assert.Equal("Sloped - 09.46° - 2:12", pitch.Items(8))
            Assert.Equal("No Roof", pitch.Items(15))
            Assert.Equal("Peaked - 30.00°", pitch.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachStyleShowsOnlyItsOwnFields()
        ' Each array lists the fields one building style shows, in the order shownFields yields
        ' them, because Assert.Equal compares the sequences in order.
        Dim clapboard = {"TextBox4", "TextBox3"}
        Dim logCabin = {"TextBox1", "TextBox8", "TextBox2"}
        Dim boardBatten = {"TextBox18", "TextBox15", "TextBox17"}
        Using d As New FormDriver()
            ' The lambda is run again after each Check, so each assertion sees visibility after
            ' that radio button's change has been handled; at start only the Clapboard fields are
            ' shown.
            Dim shownFields = Function() clapboard.Concat(logCabin).Concat(boardBatten).Where(AddressOf d.Shown).ToArray()
            Assert.Equal(clapboard, shownFields())
            ' Flat Wall shows none of the style fields.
            d.Check("RadioButton1")
            Assert.Empty(shownFields())
            d.Check("RadioButton3")
            Assert.Equal(logCabin, shownFields())
            d.Check("RadioButton5")
            Assert.Equal(boardBatten, shownFields())
            d.Check("RadioButton2")
            Assert.Equal(clapboard, shownFields())
            ' RadioButton4 is expected to stay disabled after every style change above.
            Assert.False(d.Find(Of RadioButton)("RadioButton4").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateWritesHeaderAndAllWalls()
        Dim lines As String()
        Using d As New FormDriver()
            ' The file is read into memory inside Generate, so the lines outlive the disposed
            ' window.
            lines = d.Generate()
        End Using
        ' Only the start of the first line is fixed by this test.
        Assert.StartsWith("//Processing Basic Building ", lines(0))
        Assert.Contains("//Building Style = Clapboard", lines)
        Assert.Contains("//Roof Pitch = Peaked - 30.00°", lines)
        Assert.Contains("//All Walls Checked = True", lines)
        Assert.Contains("//Clapboard Height = 2.33", lines)
        Assert.Contains("housewidth = 80.00;", lines)
        Assert.Contains("peakheight = wallheight + tan(30.00) * (houselength/2.0);", lines)
        ' All walls are checked by default (asserted above), so each wall's section comment must
        ' appear.
        For Each wall In {"//front (South) wall", "//back (North)  all", "//right (East) wall", "//left (West) wall"}
            Assert.Contains(wall, lines)
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesOneLinePerParameter()
        Dim cfg = FormDriver.NewPath("house.CFG")
        Using d As New FormDriver()
            ' An emptied text box is written as NULL, as asserted below.
            d.Type("TextBox13", "")
            ' Button3 is Save; the driver types cfg into the save dialog's file name box.
            d.Click("Button3", cfg)
            Assert.Equal("Parameters Saved To " & cfg, d.Text("Notes"))
        End Using
        Dim lines = File.ReadAllLines(cfg)
        ' Nineteen lines, one per saved control, each as name|value; the Notes status box is not
        ' among them.
        Assert.Equal(19, lines.Length)
        Assert.Contains("TextBox5|80.00", lines)
        Assert.Contains("TextBox13|NULL", lines)
        Assert.Contains("RadioButton2|TRUE", lines)
        Assert.Contains("RadioButton10|TRUE", lines)
        Assert.Equal("ComboBox1|Peaked - 30.00°", lines.Last())
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("Notes|"))
    End Sub

    <Fact>
    Public Sub LoadSetsEachNamedControl()
        Dim cfg = FormDriver.NewPath("house.CFG")
        ' A partial file naming only four controls.
        File.WriteAllLines(cfg, {"TextBox5|60.00", "RadioButton3|TRUE", "RadioButton9|TRUE", "ComboBox1|Sloped - 45.00°"})
        Using d As New FormDriver()
            d.Click("Button4", cfg)
            Assert.Equal("60.00", d.Text("TextBox5"))
            Assert.True(d.Find(Of RadioButton)("RadioButton3").Checked)
            ' Loading RadioButton3 must also run its style change, so a Log Cabin field shows and
            ' a Clapboard field hides.
            Assert.True(d.Shown("TextBox1"))
            Assert.False(d.Shown("TextBox4"))
            Assert.True(d.Find(Of RadioButton)("RadioButton9").Checked)
            Assert.Equal("Sloped - 45.00°", d.Text("ComboBox1"))
            ' EndsWith, so Notes may hold more text before this.
            Assert.EndsWith("Parameters Reloaded", d.Text("Notes"))
        End Using
    End Sub

    <Fact>
    Public Sub RestoreBringsBackStartingValues()
        Using d As New FormDriver()
            ' One change of each kind of control (text, style, wall choice, pitch) so that Restore
            ' is shown to reset every kind.
            d.Type("TextBox5", "12")
            d.Type("TextBox15", "20")
            d.Check("RadioButton5")
            d.Check("RadioButton6")
            d.Find(Of ComboBox)("ComboBox1").SelectedIndex = 15
            d.Click("Button5")
            Assert.Equal("80.00", d.Text("TextBox5"))
            Assert.Equal("8", d.Text("TextBox15"))
            Assert.Equal("Peaked - 30.00°", d.Text("ComboBox1"))
            Assert.True(d.Find(Of RadioButton)("RadioButton2").Checked)
            Assert.True(d.Find(Of RadioButton)("RadioButton10").Checked)
            ' Restoring the Clapboard style also restores which fields are shown.
            Assert.True(d.Shown("TextBox4"))
            Assert.False(d.Shown("TextBox15"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProcess()
        ' Runs this test assembly under mono, with ExitChild.Main as its entry point, which opens
        ' Form1 and clicks Exit once it is shown.
        Dim child = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(ExitChild).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False})
        Dim ended = child.WaitForExit(60000)
        ' A hung child is killed so it does not outlive the test run.
        If Not ended Then child.Kill()
        Assert.True(ended)
        ' ExitChild calls Environment.Exit(3) if Application.Run returns, so 0 rather than 3 shows
        ' that the Exit click ended the process before the form's loop returned.
        Assert.Equal(0, child.ExitCode)
    End Sub
End Class
