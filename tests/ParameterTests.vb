''' <summary>Save and Load together, and Load's cancel and error paths.</summary>
Public Class ParameterTests
    <Fact>
    Public Sub SaveThenLoadGivesBackChangedValues()
        Dim cfg = FormDriver.NewPath("house.CFG")
        Using d As New FormDriver()
            ' One change each to a text box, the style, the wall choice and the pitch, so each
            ' kind is saved and loaded.
            d.Type("TextBox5", "64.00")
            d.Type("TextBox8", "0.25")
            d.Check("RadioButton3")
            d.Check("RadioButton7")
            d.Find(Of ComboBox)("ComboBox1").SelectedIndex = 13
            d.Click("Button3", cfg)
            ' Restore between Save and Load, so the values checked afterwards can only have come
            ' from the file.
            d.Click("Button5")
            d.Click("Button4", cfg)
            Assert.Equal("64.00", d.Text("TextBox5"))
            Assert.Equal("0.25", d.Text("TextBox8"))
            Assert.True(d.Find(Of RadioButton)("RadioButton3").Checked)
            ' TextBox8 is a Log Cabin field, so its being shown proves Load ran the style change.
            Assert.True(d.Shown("TextBox8"))
            Assert.True(d.Find(Of RadioButton)("RadioButton7").Checked)
            Assert.Equal("Sloped - 45.00°", d.Text("ComboBox1"))
        End Using
    End Sub

    <Fact>
    Public Sub CancelledLoadChangesNothing()
        Using d As New FormDriver()
            d.Type("TextBox5", "64.00")
            ' With no file name the driver clicks the open dialog's Cancel button.
            d.Click("Button4")
            Assert.Equal("64.00", d.Text("TextBox5"))
            ' Nothing reports the cancel: Notes stays empty and no message box opens.
            Assert.Equal("", d.Text("Notes"))
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LineWithoutBarGetsItsMessageAndTheOtherLinesApply()
        Dim cfg = FormDriver.NewPath("house.CFG")
        ' The middle line has no bar; the lines on each side show that loading goes on past it.
        File.WriteAllLines(cfg, {"TextBox5|60.00", "Walls 4", "TextBox6|30.00"})
        Using d As New FormDriver()
            d.Click("Button4", cfg)
            ' The message text runs straight into the bad line with no separator.
            Assert.Equal({"Illegal Configuration Input LineWalls 4"}, d.Messages)
            Assert.Equal("60.00", d.Text("TextBox5"))
            Assert.Equal("30.00", d.Text("TextBox6"))
        End Using
    End Sub

    <Fact>
    Public Sub GenerateAfterLoadUsesLoadedValues()
        Dim cfg = FormDriver.NewPath("house.CFG")
        File.WriteAllLines(cfg, {"TextBox5|60.00", "RadioButton5|TRUE", "ComboBox1|Peaked - 45.00°"})
        Dim lines As String()
        Using d As New FormDriver()
            d.Click("Button4", cfg)
            lines = d.Generate()
        End Using
        Assert.Contains("//Building Style = Board/Batten", lines)
        Assert.Contains("housewidth = 60.00;", lines)
        ' A peaked roof rises over half the length, as with the starting values.
        Assert.Contains("peakheight = wallheight + tan(45.00) * (houselength/2.0);", lines)
    End Sub
End Class
