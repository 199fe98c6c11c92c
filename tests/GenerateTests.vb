''' <summary>
''' Generate's branches: each wall writer, each roof, one wall alone, Flat Wall and a bad field.
''' Expected lines are worked out by hand from the inputs.
''' </summary>
Public Class GenerateTests
    <Fact>
    Public Sub LogCabinWithNoRoofWritesLogsAtWallHeight()
        Using d As New FormDriver()
            d.Check("RadioButton3")
            d.Find(Of ComboBox)("ComboBox1").SelectedIndex = 15
            Dim lines = d.Generate()
            Assert.Contains("//Building Style = Log Cabin", lines)
            Assert.Contains("//Roof Angle = 0", lines)
            Assert.Contains("//Log Diameter = 3.50", lines)
            Assert.Contains("rooftype = ""No Roof"";", lines)
            Assert.Contains("peakheight = wallheight ;", lines)
            Assert.Contains("   cylinder(h= 80.00, r=1.75, $fn=32);", lines)
            Assert.Contains("   cylinder(h=40.00, r=1.75, $fn=32);", lines)
            Assert.DoesNotContain(lines, Function(l) l.Contains("loftheight"))
        End Using
    End Sub

    <Fact>
    Public Sub LogCabinWithPeakedRoofRisesOverHalfTheLength()
        ' With the log offset as wide as the log, the course loop must still end: it is run on a
        ' thread of its own so that a hang fails the test.
        Dim lines As String() = Nothing
        Dim run As New Threading.Thread(
            Sub()
                Using d As New FormDriver()
                    d.Check("RadioButton3")
                    d.Type("TextBox2", "3.50")
                    lines = d.Generate()
                End Using
            End Sub) With {.IsBackground = True}
        run.SetApartmentState(Threading.ApartmentState.STA)
        run.Start()
        Assert.True(run.Join(30000))
        Assert.Contains("logoffset = 3.50;", lines)
        ' tan(30) × 40 / 2 = 11.55 at the middle, a slope of 30°.
        Assert.Contains("loftheight = tan(30.00) * (houselength/2.0);", lines)
        Assert.Contains("peakheight = wallheight + loftheight;", lines)
    End Sub

    <Fact>
    Public Sub SlopedBackWallRisesAsHighAsTheSideWalls()
        ' The side walls rise by tan(30) × 40 to 58.09 at the back; Board/Batten is checked below.
        For Each style In {"RadioButton2", "RadioButton3"}
            Using d As New FormDriver()
                d.Check(style)
                d.Find(Of ComboBox)("ComboBox1").SelectedIndex = 12
                Assert.StartsWith("backwallheight = 58.09", d.Generate().Single(Function(l) l.StartsWith("backwallheight")))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub BoardAndBattenWithSlopedRoofWritesGroovesAndRaisedBackWall()
        Using d As New FormDriver()
            d.Check("RadioButton5")
            d.Find(Of ComboBox)("ComboBox1").SelectedIndex = 12
            Dim lines = d.Generate()
            Assert.Contains("//Roof Pitch = Sloped - 30.00°", lines)
            Assert.Contains("//Batten % = 8", lines)
            ' 35 + tan(30° with Pi = 3.141592) × 40, as high as the side walls at the back
            Assert.StartsWith("backwallheight = 58.09", lines.Single(Function(l) l.StartsWith("backwallheight")))
            Assert.Contains("peakheight = wallheight + tan(30.00) * (houselength);", lines)
            ' 80 / 6 leaves 2.00 over, 1.00 at each end, less half of 8% of 6: grooves at 0.76,
            ' 6.76 … 78.76, fourteen on the south wall and fourteen on the north.
            Assert.Equal(28, lines.Count(Function(l) l = "      cube([0.48, 0.48, 35.00]);"))
            Assert.Contains("   translate([0.76, 0, 0])", lines)
            Assert.Contains("   translate([78.76, 39.52, 0])", lines)
            ' Along the 40 long side walls: 40 / 6 leaves 4.00 over, so the first groove is at 1.76.
            Assert.Contains("   translate([79.52, 1.76, 0])", lines)
            Assert.Contains("   translate([0, 37.76, 0])", lines)
        End Using
    End Sub

    <Fact>
    Public Sub OneWallChosenWritesOnlyThatWall()
        Using d As New FormDriver()
            d.Check("RadioButton8")
            Dim lines = d.Generate()
            Assert.Contains("//East Wall Checked = True", lines)
            Assert.Contains("//right (East) wall", lines)
            Assert.DoesNotContain("//front (South) wall", lines)
            Assert.DoesNotContain("//back (North)  all", lines)
            Assert.DoesNotContain("//left (West) wall", lines)
        End Using
    End Sub

    <Fact>
    Public Sub FlatWallWritesTheHeaderAlone()
        Using d As New FormDriver()
            d.Check("RadioButton1")
            Dim lines = d.Generate()
            Assert.Contains("//Building Style = Flat Wall", lines)
            Assert.Equal("//West Wall Checked = False", lines(lines.Length - 2))
            Assert.Equal("", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub EachBadFieldGetsItsMessageAndNoFileIsWritten()
        Dim scad = FormDriver.NewPath("walls.SCAD")
        Using d As New FormDriver()
            d.Type("TextBox5", "wide")
            d.Type("TextBox17", "")
            d.Click("Button1", scad)
            Assert.Equal({"House Width Is Not numeric", "Batten Height Is Not numeric"}, d.Messages)
            Assert.Equal("", d.Text("Notes"))
        End Using
        Assert.False(File.Exists(scad))
    End Sub
End Class
