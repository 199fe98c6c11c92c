' Collects building dimensions, a wall style, the walls to draw and a roof choice on one form,
' then writes an OpenSCAD script that models those walls. Button1_Click parses every input box
' into the form-level fields, opens file number 1, writes a commented header and calls one of
' three writer routines, which append to that same open file and read the shared fields directly.
' Other handlers save and reload control values as Name|Value lines in a .CFG file, fill in sample
' values, and show or hide the inputs that belong to each wall style. Roof type and angle are read
' back out of the roof combo box's fixed-width text.
Imports System.IO
Imports System.Math

Public Class Form1
    ''' <summary>
    ''' Dimensions parsed from the text boxes by Button1_Click. The writer routines read these
    ''' fields rather than taking parameters, so the parse must run before any writer is called. No
    ''' unit conversion is done anywhere; numbers go to the script as typed.
    ''' </summary>
    Dim HouseWidth As Decimal
    Dim HouseLength As Decimal
    Dim WallHeight As Decimal
    Dim SubstrateThickness As Decimal
    Dim HouseStyle As String
    ''' <summary>
    ''' Shown in Label12 when the form loads.
    ''' </summary>
    Dim Version As String = "Version 0.07  22JUL22"
    ''' <summary>
    ''' Path of the file last chosen in a save or open dialog. The config save, config load and
    ''' script generation handlers each overwrite it before they open file number 1.
    ''' </summary>
    Dim OFID As String
    ''' <summary>
    ''' Used when appending the reload message to Notes so it appears on its own line.
    ''' </summary>
    Dim crlf As String = vbCrLf
    Dim LeftEndBevel As Decimal
    Dim RightEndBevel As Decimal
    Dim BoardsPerRun, I, J, K, L As Integer
    Dim CurrentY As Decimal
    Dim RoofPitch As String
    Dim BrickWidth As Decimal
    Dim BrickHeight As Decimal
    Dim BrickThickness As Decimal
    Dim MortarWidth As Decimal
    Dim LogDiameter As Decimal
    Dim LogOffset As Decimal
    Dim LogOverlap As Decimal
    Dim ClapBoardHeight As Decimal
    Dim ClapBoardAngle As Decimal
    Dim ThisAngle As Decimal
    Dim ShingleDepth As Decimal
    ''' <summary>
    ''' Angle in degrees. The defaults match combo entry 5, "Peaked - 30.00°", chosen at load; both
    ''' Form1_Load and Button1_Click re-derive these two fields from the combo text.
    ''' </summary>
    Dim RoofAngle As Decimal = 30
    Dim RoofType As String = "Peaked"
    Dim Boardwidth As Decimal
    Dim BattenPerCent As Decimal
    Dim BattenHeight As Decimal
    ''' <summary>
    ''' Used to turn degrees into radians as angle / 360 × 2 × Pi before calling Math.Tan; 30° gives
    ''' 0.5235986 radians.
    ''' </summary>
    Dim Pi As Decimal = 3.141592
    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the roof list, selects the 30° peaked entry and derives RoofType and RoofAngle from
    ''' it, so the fields agree with the visible selection from the start.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label12.Text = Version

        ' Every entry keeps the pattern "Type - NN.NN°", so the angle always sits in characters 10
        ' to 14; the leading zero in 09.46 holds that column fixed. Ratio labels match their
        ' angles, for example 2:12 is atan(2/12) ≈ 9.46°. Chr(176) is the degree sign.
        ComboBox1.Items.Add("Peaked - 00.00" + Chr(176) + " - Flat")
        ComboBox1.Items.Add("Peaked - 09.46" + Chr(176) + " - 2:12")
        ComboBox1.Items.Add("Peaked - 14.04" + Chr(176) + " - 3:12")
        ComboBox1.Items.Add("Peaked - 18.43" + Chr(176) + " - 4:12")
        ComboBox1.Items.Add("Peaked - 26.57" + Chr(176) + " - 6:12")
        ComboBox1.Items.Add("Peaked - 30.00" + Chr(176))
        ComboBox1.Items.Add("Peaked - 45.00" + Chr(176))
        ComboBox1.Items.Add("Peaked - 60.00" + Chr(176))

        ComboBox1.Items.Add("Sloped - 09.46" + Chr(176) + " - 2:12")
        ComboBox1.Items.Add("Sloped - 14.04" + Chr(176) + " - 3:12")
        ComboBox1.Items.Add("Sloped - 18.43" + Chr(176) + " - 4:12")
        ComboBox1.Items.Add("Sloped - 26.57" + Chr(176) + " - 6:12")
        ComboBox1.Items.Add("Sloped - 30.00" + Chr(176))
        ComboBox1.Items.Add("Sloped - 45.00" + Chr(176))
        ComboBox1.Items.Add("Sloped - 60.00" + Chr(176))

        ' This entry has no angle column; the parsers recognise it by its first seven characters
        ' and force the angle to 0.
        ComboBox1.Items.Add("No Roof")

        ' The Text assignment is replaced at once by SelectedIndex 5, which makes the box read
        ' "Peaked - 30.00°".
        ComboBox1.Text = "30.00" + Chr(176)
        ComboBox1.SelectedIndex = 5

        ' Defaults set first, so text matching none of the three prefixes leaves a 30° peaked
        ' roof.
        RoofType = "Peaked"
        RoofAngle = 30
        If Mid(ComboBox1.Text, 1, 6) = "Peaked" Then
            RoofType = "Peaked"
            ' For "Peaked - 30.00°", Mid from character 10 for 5 characters gives "30.00", which
            ' VB converts implicitly to the Decimal 30. Text that is not a number there would
            ' raise a conversion error.
            RoofAngle = Mid(ComboBox1.Text, 10, 5)
        End If
        If Mid(ComboBox1.Text, 1, 6) = "Sloped" Then
            RoofType = "Sloped"
            RoofAngle = Mid(ComboBox1.Text, 10, 5)
        End If
        If Mid(ComboBox1.Text, 1, 7) = "No Roof" Then
            RoofType = "No Roof"
            RoofAngle = 0
        End If

    End Sub

    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' End stops the whole program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the board-and-batten inputs (TextBox18 board width, TextBox15 batten percent,
    ''' TextBox17 batten height). The handler also runs when the button loses its check, so the else
    ''' branch hides them when another style is picked.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            Label23.Visible = True
            Label22.Visible = True
            Label21.Visible = True
            TextBox18.Visible = True
            TextBox15.Visible = True
            TextBox17.Visible = True
        Else
            Label21.Visible = False
            Label23.Visible = False
            Label22.Visible = False
            TextBox18.Visible = False
            TextBox15.Visible = False
            TextBox17.Visible = False
        End If

    End Sub

    Private Sub TextBox3_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        MsgBox("This Feature Currently Not available.")
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged

    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged

    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged

    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged

    End Sub

    Private Sub TextBox18_TextChanged(sender As Object, e As EventArgs) Handles TextBox18.TextChanged

    End Sub

    ''' <summary>
    ''' Shows or hides the clapboard inputs: TextBox3 holds the clapboard angle and TextBox4 the
    ''' clapboard height.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            Label14.Visible = True
            Label4.Visible = True
            TextBox4.Visible = True
            TextBox3.Visible = True
        Else
            Label14.Visible = False
            Label4.Visible = False
            TextBox4.Visible = False
            TextBox3.Visible = False
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        Notes.Text = ComboBox1.SelectedItem
    End Sub

    ''' <summary>
    ''' Loads a sample building: width 80 (TextBox5), length 40 (TextBox6), wall height 35
    ''' (TextBox7), substrate 1.5 (TextBox9), plus log, clapboard, brick and batten values. Checking
    ''' RadioButton2 runs its handler, which reveals the clapboard inputs; RadioButton10 selects all
    ''' walls.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TextBox1.Text = "3.50"
        TextBox2.Text = "2.00"
        TextBox3.Text = "10"
        TextBox4.Text = "2.33"
        TextBox5.Text = "80.00"
        TextBox6.Text = "40.00"
        TextBox7.Text = "35.00"
        TextBox8.Text = "0.10"
        TextBox9.Text = "1.50"
        TextBox10.Text = "0.29"
        TextBox11.Text = "0.87"
        TextBox12.Text = "2.33"
        TextBox13.Text = "0.29"
        TextBox18.Text = "6.00"
        TextBox15.Text = "8"
        TextBox17.Text = "0.80"
        ComboBox1.Text = "30.00" + Chr(176)
        ' SelectedIndex 5 replaces the text just set with "Peaked - 30.00°"; RoofType and
        ' RoofAngle are not updated here but are re-parsed when the script is generated.
        ComboBox1.SelectedIndex = 5
        RadioButton2.Checked = True
        RadioButton10.Checked = True

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Shows or hides the log inputs: TextBox1 log diameter, TextBox2 log offset and TextBox8 log
    ''' overlap.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            Label2.Visible = True
            Label3.Visible = True
            Label15.Visible = True
            TextBox1.Visible = True
            TextBox2.Visible = True
            TextBox8.Visible = True
        Else
            Label2.Visible = False
            Label3.Visible = False
            Label15.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox8.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only the unchecked branch does anything; checking this flat-wall button shows nothing new,
    ''' and the other style buttons hide their own inputs when they lose their check.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then

        Else

            Label2.Visible = False
            Label3.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
            Label14.Visible = False
            Label4.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the brick inputs: TextBox12 width, TextBox11 height, TextBox10 thickness and
    ''' TextBox13 mortar width.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            Label18.Visible = True
            Label17.Visible = True
            Label16.Visible = True
            Label19.Visible = True
            TextBox12.Visible = True
            TextBox11.Visible = True
            TextBox10.Visible = True
            TextBox13.Visible = True
        Else
            Label18.Visible = False
            Label17.Visible = False
            Label16.Visible = False
            Label19.Visible = False
            TextBox12.Visible = False
            TextBox11.Visible = False
            TextBox10.Visible = False
            TextBox13.Visible = False
        End If
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    ''' <summary>
    ''' Writes the current control values to a configuration file as one Name|Value line per
    ''' control, in the format Button4_Click reads back.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim V As String
        Dim T As TextBox
        Dim C As CheckBox
        Dim D As ComboBox

        ' With the prompt off and OpenMode.Output creating or truncating the file, an existing
        ' file of that name is replaced without asking.
        SaveFileDialog1.OverwritePrompt = False
        SaveFileDialog1.FileName = "*.CFG"
        SaveFileDialog1.Filter = "Configuration File | *.CFG |All Files| *.*"
        SaveFileDialog1.DefaultExt = "CFG"
        SaveFileDialog1.AddExtension = True
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            OFID = SaveFileDialog1.FileName
            ' File number 1 is the same number the load and generate handlers use; this handler
            ' closes it at the end of the OK branch.
            FileOpen(1, OFID, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Notes.Text = ""
            'Save contents of all textboxes
            For Each T In Me.Controls.OfType(Of TextBox)()
                ' Notes is skipped because it holds status text, not a parameter. An empty box is
                ' written as NULL so the value after the bar is never blank.
                If T.Name = "Notes" Then
                Else
                    V = T.Text
                    If Len(V) = 0 Then V = "NULL"
                    ' The loader splits at the first bar, so a value may itself contain "|" but a
                    ' control name may not.
                    PrintLine(1, T.Name & "|" & V)
                End If
            Next

            ' The words Checked and Unchecked are the exact strings the loader compares against.
            For Each C In Me.Controls.OfType(Of CheckBox)()
                If C.Checked Then
                    V = "Checked"
                Else
                    V = "Unchecked"
                End If
                PrintLine(1, C.Name & "|" & V)
            Next
            ' Radio buttons are written by name and only when checked, so an unchecked button
            ' leaves no line. On reload, checking one button clears the others in its container
            ' through WinForms' automatic radio-button behaviour.
            If RadioButton1.Checked Then
                PrintLine(1, "RadioButton1" & "|" & "TRUE")
            Else

            End If

            If RadioButton2.Checked Then
                PrintLine(1, "RadioButton2" & "|" & "TRUE")
            Else

            End If

            If RadioButton3.Checked Then
                PrintLine(1, "RadioButton3" & "|" & "TRUE")
            Else

            End If

            If RadioButton4.Checked Then
                PrintLine(1, "RadioButton4" & "|" & "TRUE")
            Else

            End If

            If RadioButton5.Checked Then
                PrintLine(1, "RadioButton5" & "|" & "TRUE")
            Else

            End If


            If RadioButton6.Checked Then
                PrintLine(1, "RadioButton6" & "|" & "TRUE")
            Else

            End If

            If RadioButton7.Checked Then
                PrintLine(1, "RadioButton7" & "|" & "TRUE")
            Else

            End If

            If RadioButton8.Checked Then
                PrintLine(1, "RadioButton8" & "|" & "TRUE")
            Else

            End If

            If RadioButton9.Checked Then
                PrintLine(1, "RadioButton9" & "|" & "TRUE")
            Else

            End If

            If RadioButton10.Checked Then
                PrintLine(1, "RadioButton10" & "|" & "TRUE")
            Else

            End If


            ' For the roof combo this saves the full entry text, such as "Peaked - 30.00°", which
            ' the loader restores as text.
            For Each D In Me.Controls.OfType(Of ComboBox)()
                V = D.Text
                PrintLine(1, D.Name & "|" & V)
            Next D
            ' Notes was cleared before writing, so this message replaces any earlier status.
            Notes.Text = "Parameters Saved To " & OFID
            FileClose(1)
        End If
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged

    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Reads a configuration file written by Button3_Click and pushes each value back into the
    ''' control of the same name, raising the usual change handlers along the way.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Instring, ItemName, ItemValue As String
        Dim I As Integer
        Dim myCtl As TextBox

        ItemName = ""
        ItemValue = ""
        Instring = ""
        I = 0
        ' The dialog's result is not tested. After a cancel the file name is still the pattern
        ' *.cfg, which FileExists rejects, so nothing is read.
        OpenFileDialog1.FileName = "*.cfg"
        OpenFileDialog1.Filter = "Configuration File | *.CFG |All Files| *.*"
        OpenFileDialog1.DefaultExt = "CFG"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.ShowDialog()
        OFID = OpenFileDialog1.FileName
        If My.Computer.FileSystem.FileExists(OFID) Then

            ' Each Input call reads one field. Input stops at a comma as well as at a line end, so
            ' a line is read whole only when its value holds no comma.
            FileOpen(1, OFID, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            Do Until EOF(1)
                'Get next line from file
                Input(1, Instring)
                'Extract item name and value
                I = InStr(Instring, "|")
                ' For "TextBox5|80.00" the bar is at position 9, giving the name "TextBox5"
                ' (characters 1 to 8) and the value "80.00" (from character 10, up to 999
                ' characters).
                If I > 0 Then
                    ItemName = Mid(Instring, 1, I - 1)
                    ItemValue = Mid(Instring, I + 1, 999)
                Else
                    MsgBox("Illegal Configuration Input Line" + Instring)
                End If
                'Find if a TextBox
                If Mid(ItemName, 1, 7) = "TextBox" Then 'SetTextBoxes
                    ' Find if ctl item in panel
                    For Each myCtl In Me.Controls.OfType(Of TextBox)()
                        ' Names are matched exactly against the form's text boxes. A name with no
                        ' matching control is skipped without a message.
                        If myCtl.Name = ItemName Then myCtl.Text = ItemValue
                    Next
                End If
                ' Any value other than the two exact words leaves the check box unchanged.
                If Mid(ItemName, 1, 8) = "CheckBox" Then 'SetCheckBoxes
                    For Each myChk As CheckBox In Me.Controls.OfType(Of CheckBox)()
                        If myChk.Name = ItemName Then
                            If ItemValue = "Checked" Then myChk.Checked = True
                            If ItemValue = "Unchecked" Then myChk.Checked = False
                        End If
                    Next
                End If

                ' Only TRUE acts. Setting Checked raises that button's CheckedChanged handler, so
                ' the matching style inputs appear, and the previously checked button in the same
                ' container clears itself.
                If ItemName = "RadioButton1" Then
                    If ItemValue = "TRUE" Then
                        RadioButton1.Checked = True
                    Else

                    End If
                End If


                If ItemName = "RadioButton2" Then
                    If ItemValue = "TRUE" Then
                        RadioButton2.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton3" Then
                    If ItemValue = "TRUE" Then
                        RadioButton3.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton4" Then
                    If ItemValue = "TRUE" Then
                        RadioButton4.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton5" Then
                    If ItemValue = "TRUE" Then
                        RadioButton5.Checked = True
                    Else

                    End If
                End If


                If ItemName = "RadioButton6" Then
                    If ItemValue = "TRUE" Then
                        RadioButton6.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton7" Then
                    If ItemValue = "TRUE" Then
                        RadioButton7.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton8" Then
                    If ItemValue = "TRUE" Then
                        RadioButton8.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton9" Then
                    If ItemValue = "TRUE" Then
                        RadioButton9.Checked = True
                    Else

                    End If
                End If

                If ItemName = "RadioButton10" Then
                    If ItemValue = "TRUE" Then
                        RadioButton10.Checked = True
                    Else

                    End If
                End If

                ' Only the combo's Text is restored; RoofType and RoofAngle are re-parsed from it
                ' by Button1_Click before a script is written.
                If Mid(ItemName, 1, 8) = "ComboBox" Then 'SetComboBoxes
                    Dim myCBX As ComboBox
                    For Each myCBX In Me.Controls.OfType(Of ComboBox)()
                        If myCBX.Name = ItemName Then
                            myCBX.Text = ItemValue
                        End If
                    Next
                End If
            Loop
            ' Appended rather than assigned, so earlier status text stays above the reload
            ' message.
            Notes.Text = Notes.Text + crlf + "Parameters Reloaded"
            FileClose(1)
        Else


        End If
    End Sub

    ''' <summary>
    ''' Validates every input, derives roof and style, and if all inputs parse, asks for a .SCAD
    ''' path and writes the script header followed by the chosen style's geometry.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Errfnd As Boolean
        Errfnd = False

        ' Every field is checked whatever the style, so hidden inputs must still hold numbers.
        ' IsNumeric guards CDec against a conversion error. Each failure shows its own message and
        ' moves focus, so after several failures focus rests on the last failing box in this
        ' order.
        If IsNumeric(TextBox3.Text) Then
            ClapBoardAngle = CDec(TextBox3.Text)
        Else
            MsgBox("Clapboard Angle Is Not numeric")
            Errfnd = True
            TextBox3.Focus()
        End If


        If IsNumeric(TextBox4.Text) Then
            ClapBoardHeight = CDec(TextBox4.Text)
        Else
            MsgBox("Clapboard Height Is Not numeric")
            Errfnd = True
            TextBox4.Focus()
        End If

        If IsNumeric(TextBox5.Text) Then
            HouseWidth = CDec(TextBox5.Text)
        Else
            MsgBox("House Width Is Not numeric")
            Errfnd = True
            TextBox5.Focus()

        End If

        If IsNumeric(TextBox6.Text) Then
            HouseLength = CDec(TextBox6.Text)
        Else
            MsgBox("House Length Is Not numeric")
            Errfnd = True
            TextBox6.Focus()
        End If

        If IsNumeric(TextBox7.Text) Then
            WallHeight = CDec(TextBox7.Text)
        Else
            MsgBox("Wall Height Is Not numeric")
            Errfnd = True
            TextBox7.Focus()
        End If

        If IsNumeric(TextBox1.Text) Then
            LogDiameter = CDec(TextBox1.Text)
        Else
            MsgBox("Log Diameter Is Not numeric")
            Errfnd = True
            TextBox1.Focus()
        End If

        If IsNumeric(TextBox2.Text) Then
            LogOffset = CDec(TextBox2.Text)
        Else
            MsgBox("Log Offset Is Not numeric")
            Errfnd = True
            TextBox2.Focus()
        End If

        If IsNumeric(TextBox8.Text) Then
            LogOverlap = CDec(TextBox8.Text)
        Else
            MsgBox("Log Overlapt Is Not numeric")
            Errfnd = True
            TextBox8.Focus()
        End If

        If IsNumeric(TextBox9.Text) Then
            SubstrateThickness = CDec(TextBox9.Text)
        Else
            MsgBox("Substrate Thickness Is Not numeric")
            Errfnd = True
            TextBox9.Focus()
        End If

        If IsNumeric(TextBox12.Text) Then
            BrickWidth = CDec(TextBox12.Text)
        Else
            MsgBox("Brick Width Is Not numeric")
            Errfnd = True
            TextBox12.Focus()
        End If

        If IsNumeric(TextBox11.Text) Then
            BrickHeight = CDec(TextBox11.Text)
        Else
            MsgBox("Brick Height Is Not numeric")
            Errfnd = True
            TextBox11.Focus()
        End If

        If IsNumeric(TextBox10.Text) Then
            BrickThickness = CDec(TextBox10.Text)
        Else
            MsgBox("Brick Thickness Is Not numeric")
            Errfnd = True
            TextBox10.Focus()
        End If

        If IsNumeric(TextBox13.Text) Then
            MortarWidth = CDec(TextBox13.Text)
        Else
            MsgBox("Mortar Width Is Not numeric")
            Errfnd = True
            TextBox13.Focus()
        End If

        If IsNumeric(TextBox18.Text) Then
            Boardwidth = CDec(TextBox18.Text)
        Else
            MsgBox("Board Width Is Not numeric")
            Errfnd = True
            TextBox18.Focus()
        End If

        If IsNumeric(TextBox15.Text) Then
            BattenPerCent = CDec(TextBox15.Text)
        Else
            MsgBox("Batten % Is Not numeric")
            Errfnd = True
            TextBox15.Focus()
        End If

        If IsNumeric(TextBox17.Text) Then
            BattenHeight = CDec(TextBox17.Text)
        Else
            MsgBox("Batten Height Is Not numeric")
            Errfnd = True
            TextBox17.Focus()

        End If

        ' The five style buttons map to fixed strings the rest of the handler compares against. If
        ' none is checked, HouseStyle keeps whatever value it had before.
        If RadioButton1.Checked Then HouseStyle = "Flat Wall"
        If RadioButton2.Checked Then HouseStyle = "Clapboard"
        If RadioButton3.Checked Then HouseStyle = "Log Cabin"
        If RadioButton4.Checked Then HouseStyle = "Brick"
        If RadioButton5.Checked Then HouseStyle = "Board/Batten"



        ' Nothing is written unless every field parsed. The roof is re-parsed here because the
        ' combo text may have changed through the user or a config reload since the form loaded.
        If Errfnd = False Then
            If Mid(ComboBox1.Text, 1, 6) = "Peaked" Then
                RoofType = "Peaked"
                RoofAngle = Mid(ComboBox1.Text, 10, 5)
            End If
            If Mid(ComboBox1.Text, 1, 6) = "Sloped" Then
                RoofType = "Sloped"
                RoofAngle = Mid(ComboBox1.Text, 10, 5)
            End If

            If Mid(ComboBox1.Text, 1, 7) = "No Roof" Then
                RoofType = "No Roof"
                RoofAngle = 0
            End If

            Notes.Text = ""

            ' Unlike the config save, an existing script file triggers an overwrite prompt.
            SaveFileDialog1.OverwritePrompt = True
            SaveFileDialog1.FileName = "*.SCAD"
            SaveFileDialog1.DefaultExt = "SCAD"
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.Filter = "SCAD|*.SCAD"

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                OFID = SaveFileDialog1.FileName

                ' The writer routines print to file number 1 and expect it to be open already; it
                ' is closed only after the writer returns.
                FileOpen(1, OFID, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                ' Each header line starts with // so OpenSCAD treats it as a comment; the values
                ' record the inputs used to build the file.
                PrintLine(1, "//" & "Processing Basic Building " & Today & " " & TimeOfDay)
                PrintLine(1, "//")
                PrintLine(1, "//" & "Building Style = " + HouseStyle)
                PrintLine(1, "//" & "Building Width = " & HouseWidth)
                PrintLine(1, "//" & "Building Depth = " & HouseLength)
                PrintLine(1, "//" & "Substrate Thickness = " & SubstrateThickness)
                PrintLine(1, "//" & "Wall Height = " & WallHeight)
                PrintLine(1, "//" & "Roof Pitch = " + ComboBox1.Text)
                PrintLine(1, "//" & "Roof Type = " + RoofType)
                PrintLine(1, "//" & "Roof Angle = " & RoofAngle)
                ' RadioButton10 means all walls; 9, 8, 7 and 6 are the north (back), east (right),
                ' south (front) and west (left) walls. The writers test the same buttons.
                PrintLine(1, "//" & "All Walls Checked = " & RadioButton10.Checked)
                PrintLine(1, "//" & "North Wall Checked = " & RadioButton9.Checked)
                PrintLine(1, "//" & "East Wall Checked = " & RadioButton8.Checked)
                PrintLine(1, "//" & "South Wall Checked = " & RadioButton7.Checked)
                PrintLine(1, "//" & "West Wall Checked = " & RadioButton6.Checked)


                If HouseStyle = "Flat Wall" Then

                End If
                ' Only the parameters of the chosen style are added to the header.
                If HouseStyle = "Clapboard" Then
                    PrintLine(1, "//" & "Clapboard Height = " & ClapBoardHeight)
                    PrintLine(1, "//" & "Clapboard Angle = " & ClapBoardAngle)
                End If

                If HouseStyle = "Log Cabin" Then
                    PrintLine(1, "//" & "Log Diameter = " & LogDiameter)
                    PrintLine(1, "//" & "Log Overlap = " & LogOverlap)
                    PrintLine(1, "//" & "Log Offset = " & LogOffset)

                End If

                If HouseStyle = "Brick" Then
                    PrintLine(1, "//" & "Brick Width = " + CStr(BrickWidth))
                    PrintLine(1, "//" & "Brick Height = " + CStr(BrickHeight))
                    PrintLine(1, "//" & "Brick Thickness = " + CStr(BrickThickness))
                    PrintLine(1, "//" & "Mortar Width = " + CStr(MortarWidth))
                End If

                If HouseStyle = "Board/Batten" Then
                    PrintLine(1, "//" & "Board Width = " + CStr(Boardwidth))
                    PrintLine(1, "//" & "Batten % = " + CStr(BattenPerCent))
                    PrintLine(1, "//" & "BattenHeight = " & BattenHeight)
                End If

                PrintLine(1, "")
                Dim BrickOffset As Decimal
                Dim RunningHeight As Decimal
                ' BrickOffset is the wall height rounded up to whole courses of the chosen style;
                ' a flat wall uses the height unchanged.
                If HouseStyle = "Flat Wall" Then
                    BrickOffset = WallHeight

                End If
                ' Adds whole boards until the wall height is reached: with height 2.33, 15 boards
                ' reach 34.95, which is below 35, so a 16th gives 37.28. A zero or negative height
                ' keeps this loop running forever.
                If HouseStyle = "Clapboard" Then
                    RunningHeight = 0
                    Do While RunningHeight < WallHeight
                        RunningHeight = RunningHeight + ClapBoardHeight
                    Loop
                    BrickOffset = RunningHeight
                End If

                If HouseStyle = "Log Cabin" Then
                    RunningHeight = 0
                    Do While RunningHeight < WallHeight
                        ' Each log adds diameter less overlap, 3.5 − 0.1 = 3.4, so 35 rounds up to
                        ' 37.4. LogDiameter must exceed LogOverlap or this loop never ends.
                        RunningHeight = RunningHeight + LogDiameter - LogOverlap
                    Loop
                    BrickOffset = RunningHeight
                End If

                ' One course is brick plus mortar, 0.87 + 0.29 = 1.16. 30 courses reach 34.8, so
                ' 31 give 35.96; taking off the top mortar layer leaves 35.67.
                If HouseStyle = "Brick" Then
                    RunningHeight = 0
                    Do While RunningHeight < WallHeight
                        RunningHeight = RunningHeight + BrickHeight + MortarWidth   'brickheight + mortarwidth
                    Loop
                    BrickOffset = RunningHeight - MortarWidth
                End If

                ' Log cabin, clapboard and board-and-batten each call a writer; the header
                ' comments are the only output for the other two styles.
                If HouseStyle = "Log Cabin" Then
                    RunningHeight = 0
                    I = 0

                    ' Degrees go to radians before Math.Tan: tan(10°) ≈ 0.1763, and 2.33 × 0.1763
                    ' ≈ 0.411 for ShingleDepth.
                    ThisAngle = Math.Tan(ClapBoardAngle / 360.0# * 2.0# * Pi)
                    ShingleDepth = ClapBoardHeight * ThisAngle
                    PrintLine(1, "")
                    PrintLine(1, "//***************************************************************")
                    PrintLine(1, "")
                    PrintLogCabinBuilding()
                End If

                If HouseStyle = "Clapboard" Then
                    RunningHeight = 0
                    I = 0

                    ThisAngle = Math.Tan(ClapBoardAngle / 360.0# * 2.0# * Pi)
                    ShingleDepth = ClapBoardHeight * ThisAngle

                    PrintLine(1, "")
                    PrintLine(1, "//***************************************************************")
                    PrintLine(1, "")
                    PrintClapboardBuilding()

                End If

                If HouseStyle = "Board/Batten" Then
                    RunningHeight = 0
                    I = 0

                    ThisAngle = Math.Tan(ClapBoardAngle / 360.0# * 2.0# * Pi)
                    ShingleDepth = ClapBoardHeight * ThisAngle

                    PrintLine(1, "")
                    PrintLine(1, "//***************************************************************")
                    PrintLine(1, "")
                    PrintBoardAndBattenBuilding()

                End If
                ' Closes the script file opened above, then reports completion in Notes.
                FileClose(1)
                Notes.Text = "Process Complete"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes a board-and-batten building: a block of OpenSCAD variables, then one difference() per
    ''' selected wall in which battens and corner mitres are cut from a solid slab. Batten positions
    ''' are worked out here in VB and written as numeric literals, while most other sizes are left
    ''' as script expressions.
    ''' </summary>
    Private Sub PrintBoardAndBattenBuilding()
        ' The clapboard height and angle are reused for this style, so the wall thickness depends
        ' on TextBox3 and TextBox4. OpenSCAD's sin takes degrees: sin(10) × 2.33 ≈ 0.405.
        PrintLine(1, "substratethickness = " & CStr(SubstrateThickness) & ";")
        PrintLine(1, "clapboardheight = " & CStr(ClapBoardHeight) & ";")
        PrintLine(1, "thisangle = " & CStr(ClapBoardAngle) & ";")
        PrintLine(1, "clapboardwidth = sin(thisangle) * clapboardheight;")
        PrintLine(1, "houselength = " & CStr(HouseLength) & ";")
        PrintLine(1, "housewidth = " & CStr(HouseWidth) & ";")
        PrintLine(1, "wallheight = " & CStr(WallHeight) & ";")
        PrintLine(1, "rooftype = " + Chr(34) + RoofType + Chr(34) + ";")
        ' Written into the script as variables; the batten cuts below use literals computed in VB
        ' from the same two values.
        PrintLine(1, "battenpercent = " & CStr(BattenPerCent) & "; ")
        PrintLine(1, "boardwidth = " & CStr(Boardwidth) & "; ")


        ' A peaked roof keeps the back wall at the front wall's height. OpenSCAD's tan takes
        ' degrees, so the angle goes in unchanged: 35 + tan(30) × 40 / 2 = 46.55.
        If RoofType = "Peaked" Then
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            PrintLine(1, "peakheight = wallheight + tan(" & CStr(RoofAngle) & ")" & " * (houselength/2.0);")
        End If

        'RoofType
        If RoofType = "Sloped" Then
            ' This value is evaluated in VB, whose Math.Tan takes radians, hence the / 360 × 2π.
            ' Wall 35, length 40, 30°: 35 + 0.577 × 40 = 58.09 is written as a literal.
            PrintLine(1, "backwallheight = " & CStr(WallHeight + Math.Tan((RoofAngle / 360) * 2.0# * Pi) * HouseLength) & ";")
            ' Over the full length: 35 + tan(30) × 40 = 58.09, the same figure written as
            ' backwallheight above.
            PrintLine(1, "peakheight = wallheight + tan(" & CStr(RoofAngle) & ")" & " * (houselength);")
        End If

        'RoofType
        If RoofType = "No Roof" Then
            ' With no roof every wall stops at wallheight.
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            PrintLine(1, "peakheight = wallheight ;")
        End If


        ' OpenSCAD ranges stop at the last whole step not past the end, so 35 / 2.33 + 1 = 16.02
        ' gives rows 1 to 16; the side walls use peakmaxrow, 46.55 / 2.33 + 1 = 20.98, giving 20
        ' rows.
        PrintLine(1, "maxrow = (wallheight / clapboardheight) + 1;")
        PrintLine(1, "backmaxrow = (backwallheight / clapboardheight) + 1;")
        PrintLine(1, "extrudepeakheight = peakheight + clapboardheight;")
        PrintLine(1, "peakmaxrow = (peakheight / clapboardheight) + 1;")
        ' bevelsize is one thousandth larger than wallthickness (about 1.906 against 1.905), so
        ' the mitre cut reaches just past the inner face instead of ending on it.
        PrintLine(1, "bevelsize = clapboardwidth + substratethickness + 0.001;")
        PrintLine(1, "wallthickness = substratethickness + clapboardwidth;")

        Dim BoardCt As Decimal
        Dim BoardEnd, Ibsize, BoardStart As Decimal
        Dim TempBoardCt As Integer
        ' 80 / 6 = 13.333 boards; Int gives 13, the leftover 0.333 × 6 = 2 is split between the
        ' two ends, so BoardEnd = 1.0. Ibsize is the batten width as a percentage of a board: 8 %
        ' of 6 = 0.48. Boardwidth must be non-zero or this division fails.
        BoardCt = HouseWidth / Boardwidth
        TempBoardCt = Int(BoardCt)
        BoardEnd = (BoardCt - TempBoardCt) * Boardwidth / 2.0
        Ibsize = BattenPerCent * Boardwidth / 100.0
        PrintLine(1, "numberofboards = housewidth / boardwidth;")
        ' The front wall is drawn when all walls or only the south wall is chosen.
        If RadioButton10.Checked Or RadioButton7.Checked Then
            PrintLine(1, "//front (South) wall")
            PrintLine(1, "")
            ' In difference() the first child is kept and every later child is subtracted, so the
            ' slab below is the wall and everything after it is cut away.
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "    translate([0, 0, 0])")
            PrintLine(1, "        cube([housewidth, wallthickness, wallheight]);")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "//calculate battens")
            ' Half a batten is taken off so each cut is centred on a board joint: 1.0 − 0.24 =
            ' 0.76. Ibsize already holds the same value from before the wall blocks, so its
            ' reassignment after use changes nothing.
            BoardCt = HouseWidth / Boardwidth
            TempBoardCt = Int(BoardCt)
            BoardEnd = (BoardCt - TempBoardCt) * Boardwidth / 2.0 - Ibsize / 2.0
            Ibsize = BattenPerCent * Boardwidth / 100.0

            BoardStart = BoardEnd
            ' Cuts fall at 0.76, 6.76, … 78.76; the next, 84.76, is at or past 80, so 14 cuts are
            ' written. A zero or negative Boardwidth would stop BoardStart from ever reaching the
            ' wall's end.
            Do Until BoardStart >= HouseWidth
                PrintLine(1, "   translate([" & CStr(BoardStart) & ", 0, 0])")
                ' Each cut is Ibsize square in plan and the full wall height, leaving a groove
                ' down the wall face.
                PrintLine(1, "      cube([" & CStr(Ibsize) & ", " & CStr(Ibsize) & ", " & CStr(WallHeight) & "]);")
                BoardStart = BoardStart + Boardwidth
            Loop



            ' The triangle's long side runs from (0,0) to (bevelsize, bevelsize), a 45° line, so
            ' removing it mitres the corner where the front wall meets the side wall.
            PrintLine(1, "   //left bevel")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "            rotate([0, 0, 0])")
            PrintLine(1, "            linear_extrude(wallheight)")
            PrintLine(1, "            polygon(points =[[0, 0],[0, bevelsize],[bevelsize, bevelsize],[0, 0]]);")
            PrintLine(1, "   //right bevel")
            PrintLine(1, "   linear_extrude(wallheight)")
            PrintLine(1, "            polygon(points =[[housewidth, 0],[housewidth, bevelsize],[housewidth-bevelsize, bevelsize],[housewidth, 0]]);")
            PrintLine(1, "}")
        End If

        PrintLine(1, "")
        ' The back slab sits against y = houselength and rises to backwallheight, so under a
        ' sloped roof it is taller than the front wall.
        If RadioButton10.Checked Or RadioButton9.Checked Then
            PrintLine(1, "//back <(North) wall")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([0, houselength - wallthickness, 0])")
            PrintLine(1, "            cube([housewidth, wallthickness, backwallheight]);")

            PrintLine(1, "")
            PrintLine(1, "//calculate battens")
            BoardCt = HouseWidth / Boardwidth
            TempBoardCt = Int(BoardCt)
            BoardEnd = (BoardCt - TempBoardCt) * Boardwidth / 2.0 - Ibsize / 2.0
            Ibsize = BattenPerCent * Boardwidth / 100.0

            BoardStart = BoardEnd
            Do Until BoardStart >= HouseWidth
                ' Cuts sit against the back face: y = 40 − 0.48 = 39.52.
                PrintLine(1, "   translate([" & CStr(BoardStart) & ", " & CStr(HouseLength - Ibsize) & ", 0])")
                PrintLine(1, "      cube([" & CStr(Ibsize) & ", " & CStr(Ibsize) & ", " & CStr(WallHeight) & "]);")
                BoardStart = BoardStart + Boardwidth
            Loop
            PrintLine(1, "   //left bevel")
            ' The 0.01 shift moves the mitre just outside the slab's edge so the cut is not flush
            ' with it.
            PrintLine(1, "   translate([0, houselength - wallthickness - 0.01, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(backwallheight)")
            PrintLine(1, "   polygon(points =[[bevelsize, 0],[0, bevelsize],[0, 0],[bevelsize, 0]]);")
            PrintLine(1, "   //right bevel")
            PrintLine(1, "")
            PrintLine(1, "   translate([housewidth-bevelsize+.01, houselength - bevelsize, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(backwallheight)")
            PrintLine(1, "   polygon(points =[[0, 0],[bevelsize, bevelsize],[bevelsize, 0],[0, 0]]);")
            PrintLine(1, "}")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")

        End If


        ' The side slab spans the whole length and rises to peakheight; the peak prisms below then
        ' cut it down to the roof outline.
        If RadioButton10.Checked Or RadioButton8.Checked Then
            PrintLine(1, "//right (East) wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([housewidth-wallthickness, 0, 0])")
            PrintLine(1, "cube([substratethickness+clapboardwidth, houselength, peakheight]);")
            PrintLine(1, "")
            PrintLine(1, "")

            PrintLine(1, "//calculate battens")
            ' Along the length: 40 / 6 = 6.667, Int 6, leftover 4 split gives 2.0, less 0.24 gives
            ' 1.76; cuts at 1.76, 7.76, … 37.76, seven in all.
            BoardCt = HouseLength / Boardwidth
            TempBoardCt = Int(BoardCt)
            BoardEnd = (BoardCt - TempBoardCt) * Boardwidth / 2.0 - Ibsize / 2.0
            Ibsize = BattenPerCent * Boardwidth / 100.0

            BoardStart = BoardEnd
            Do Until BoardStart >= HouseLength
                ' x = 80 − 0.48 = 79.52, the outer face of the east wall; the cut height is left
                ' as the script variable peakheight.
                PrintLine(1, "   translate([" & CStr(HouseWidth - Ibsize) & ", " & CStr(BoardStart) & ", 0])")
                PrintLine(1, "      cube([" & CStr(Ibsize) & ", " & CStr(Ibsize) & ", peakheight ]);")
                BoardStart = BoardStart + Boardwidth
            Loop

            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")

            ' Mitres at both ends of the side wall. They are extruded to extrudepeakheight, one
            ' board taller than the peak, so each cut clears the top of the wall.
            PrintLine(1, "   //lower bevel")
            PrintLine(1, "{")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(extrudepeakheight)")
            PrintLine(1, "   polygon(points =[[housewidth, 0],[housewidth-bevelsize, bevelsize],[housewidth-bevelsize, 0],[housewidth, 0]]);")
            PrintLine(1, "}")
            PrintLine(1, "   //upper bevel")
            PrintLine(1, "{")
            PrintLine(1, "   //translate([0,0,0])")
            PrintLine(1, "   //rotate([0,0,0])")
            PrintLine(1, "  linear_extrude(extrudepeakheight)")
            PrintLine(1, "  polygon(points =[[housewidth, houselength],[housewidth-bevelsize, houselength - bevelsize],[housewidth-bevelsize, houselength],[housewidth, houselength]]);")
            PrintLine(1, "}")
            PrintLine(1, "")
            'RoofType
            If RoofType = "Peaked" Then
                ' Two mirrored right-triangle prisms meet at the middle of the length. Each has
                ' legs houselength / 2 and peakheight − wallheight (20 and 11.55 for the sample),
                ' and removing them leaves a gable rising to the peak at mid-length. The extrusion
                ' is 0.9 thicker than the wall so each cut passes right through.
                PrintLine(1, " //right peak #1")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth-bevelsize, houselength / 2, peakheight])")
                PrintLine(1, "   rotate([180, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "   }")
                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth, houselength / 2, peakheight])")
                PrintLine(1, "   rotate([0, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "   }")
            End If

            'RoofType
            If RoofType = "Sloped" Then

                ' A single prism with legs houselength and peakheight − wallheight (40 and 23.09
                ' for the sample) leaves one slope over the whole length in place of the gable.
                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth, houselength , peakheight])")
                PrintLine(1, "   rotate([0, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If


            PrintLine(1, "")
            ' Closes the east wall's difference(); every peak prism above is therefore subtracted
            ' from the side slab.
            PrintLine(1, "}   //End Right Wall Difference")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "")


        End If


        'Print left hand wall only
        If RadioButton10.Checked Or RadioButton6.Checked Then
            ' The west wall mirrors the east wall at x = 0, with the same slab, batten cuts,
            ' mitres and roof prisms.
            PrintLine(1, "//left (West) wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([0, 0, 0])")
            PrintLine(1, "                    cube([substratethickness+clapboardwidth, houselength, peakheight]);")
            PrintLine(1, "")

            PrintLine(1, "")
            PrintLine(1, "//calculate battens")
            ' Same spacing as the east wall: seven cuts from 1.76 to 37.76 for the sample length.
            BoardCt = HouseLength / Boardwidth
            TempBoardCt = Int(BoardCt)
            BoardEnd = (BoardCt - TempBoardCt) * Boardwidth / 2.0 - Ibsize / 2.0
            Ibsize = BattenPerCent * Boardwidth / 100.0

            BoardStart = BoardEnd
            Do Until BoardStart >= HouseLength
                ' x = 0 puts each cut on the outer face of the west wall.
                PrintLine(1, "   translate([0, " & CStr(BoardStart) & ", 0])")
                PrintLine(1, "      cube([" & CStr(Ibsize) & ", " & CStr(Ibsize) & ", peakheight ]);")
                BoardStart = BoardStart + Boardwidth
            Loop

            PrintLine(1, "   //lower bevel")
            PrintLine(1, "   {")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(extrudepeakheight)")
            PrintLine(1, "   polygon(points =[[0, 0],[bevelsize, bevelsize],[bevelsize, 0],[0, 0]]);")
            PrintLine(1, "  }")
            PrintLine(1, "")
            PrintLine(1, " //upper bevel")
            PrintLine(1, "  {")
            PrintLine(1, "  //translate([0,0,0])")
            PrintLine(1, "  //rotate([0,0,0])")
            PrintLine(1, "  linear_extrude(extrudepeakheight)")
            PrintLine(1, "  polygon(points =[[0, houselength],[bevelsize, houselength - bevelsize],[bevelsize, houselength],[0, houselength]]);")
            PrintLine(1, " }")

            'RoofType
            If RoofType = "Peaked" Then
                ' Same pair of gable prisms as the east wall, placed at the left side; the −0.01
                ' shift moves the first one just outside the wall face.
                PrintLine(1, " //left peak #1")
                PrintLine(1, " {")
                PrintLine(1, " translate([-.01, houselength / 2, peakheight])")
                PrintLine(1, " rotate([180, 90, 180])")
                PrintLine(1, " linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, " polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, " }")
                PrintLine(1, "")
                PrintLine(1, " //left peak #2")
                PrintLine(1, "{")
                PrintLine(1, "translate([bevelsize, houselength / 2, peakheight])")
                PrintLine(1, "rotate([0, 90, 180])")
                PrintLine(1, "linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "}")
            End If

            'RoofType
            If RoofType = "Sloped" Then
                ' One full-length prism, as on the east wall, gives the sloped outline.
                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([bevelsize, houselength , peakheight])")

                PrintLine(1, "   rotate([0, 90, 180])")
                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If

            PrintLine(1, "}")

        End If

    End Sub

    ''' <summary>
    ''' Writes a log-cabin building: a block of OpenSCAD variables, then for each selected wall a
    ''' stack of cylinders inside a difference() that trims the stack to the wall or roof outline.
    ''' </summary>
    Private Sub PrintLogCabinBuilding()
        ' Only log values, dimensions and roof type are written; no clapboard values are used by
        ' this style.
        PrintLine(1, "substratethickness = " & CStr(SubstrateThickness) & ";")
        PrintLine(1, "logdiameter = " & CStr(LogDiameter) & ";")
        PrintLine(1, "logoffset = " & CStr(LogOffset) & ";")
        PrintLine(1, "logoverlap = " & CStr(LogOverlap) & ";")
        PrintLine(1, "houselength = " & CStr(HouseLength) & ";")
        PrintLine(1, "housewidth = " & CStr(HouseWidth) & ";")
        PrintLine(1, "wallheight = " & CStr(WallHeight) & ";")
        PrintLine(1, "rooftype = " + Chr(34) + RoofType + Chr(34) + ";")

        'RoofType
        If RoofType = "Peaked" Then
            ' loftheight is defined only for a peaked roof; the side walls use it only inside
            ' their own peaked branches.
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            ' Peaked rises over half the length: tan(30) × 40 / 2 = 11.55, peak 46.55.
            PrintLine(1, "loftheight = tan(" & CStr(RoofAngle) & ")" & " * (houselength/2.0);")
            PrintLine(1, "peakheight = wallheight + loftheight;")
        End If

        'RoofType
        If RoofType = "Sloped" Then
            ' 35 + tan(30°) × 40 = 58.09 for the sample, computed in VB and written as a literal.
            PrintLine(1, "backwallheight = " & CStr(WallHeight + Math.Tan((RoofAngle / 360) * 2.0# * Pi) * HouseLength) & ";")
            PrintLine(1, "loftheight = tan(" & CStr(RoofAngle) & ")" & " * (houselength);")
            PrintLine(1, "peakheight = wallheight + loftheight;")
        End If

        'RoofType
        If RoofType = "No Roof" Then
            ' No loftheight is written here; the side walls use it only under a peaked roof.
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            PrintLine(1, "peakheight = wallheight ;")
        End If


        ' Rows rise by diameter less overlap: 35 / 3.4 + 1 = 11.29, so 11 logs. Equal diameter and
        ' overlap makes these divisions by zero in the script.
        PrintLine(1, "maxrow = (wallheight / (logdiameter-logoverlap)) + 1;")
        PrintLine(1, "backmaxrow = (backwallheight / (logdiameter-logoverlap)) + 1;")
        PrintLine(1, "extrudepeakheight = peakheight +logdiameter ;")
        PrintLine(1, "peakmaxrow = (peakheight / (logdiameter-logoverlap)) + 1;")
        PrintLine(1, "bevelsize = logdiameter + substratethickness + 0.001;")
        PrintLine(1, "wallthickness = logdiameter;")

        ' The front wall is drawn when all walls or only the south wall is chosen.
        If RadioButton10.Checked Or RadioButton7.Checked Then
            PrintLine(1, "//front wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "for (I =[1:1:maxrow])")
            PrintLine(1, "   {")
            ' Row centres: row 1 at 1.75, row 2 at 5.15, row 11 at 35.75, whose top at 37.5 rises
            ' above the 35 wall.
            PrintLine(1, "   j=((I-1)*(logdiameter-logoverlap)) + (logdiameter / 2);")
            ' y = 1.75 + 2 = 3.75, so the log's near face sits logoffset in from the front.
            PrintLine(1, "   translate([0,(logdiameter/2)+logoffset,  j])")
            PrintLine(1, "   rotate([0,90,0])")
            ' rotate([0,90,0]) lays the cylinder along x. Length 80 and radius 1.75 go in as
            ' literals; $fn=32 draws each log with 32 facets.
            PrintLine(1, "   cylinder(h= " & CStr(HouseWidth) & ", r=" & CStr(LogDiameter / 2) & ", $fn=32);")
            PrintLine(1, "   }")

            ' Subtracting a block from wallheight upward trims the top log back to 35.
            PrintLine(1, "   //capstone")
            PrintLine(1, "   translate([0, logoffset, wallheight])")
            PrintLine(1, "            rotate([0, 0, 0])")
            PrintLine(1, "            cube([housewidth, wallthickness, wallheight]);")
            PrintLine(1, "}")
            PrintLine(1, "")
        End If

        ' The back wall centres its logs at y = 40 − 1.75 − 2 = 36.25. For the sample sloped roof,
        ' 58.09 / 3.4 + 1 = 18.08 gives 18 rows.
        If RadioButton10.Checked Or RadioButton9.Checked Then
            PrintLine(1, "//back wall")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "for (I =[1:1:backmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "   j=((I-1)*(logdiameter-logoverlap)) + (logdiameter / 2);")
            PrintLine(1, "   translate([0,houselength-(logdiameter/2)-logoffset,  j])")
            PrintLine(1, "   rotate([0,90,0])")
            PrintLine(1, "   cylinder(h=" & CStr(HouseWidth) & ", r=" & CStr(LogDiameter / 2) & ", $fn=32);")
            PrintLine(1, "   }")
            PrintLine(1, "")

            ' The prism removes the logs above the roof line; the block above peakheight then
            ' removes anything still rising past the peak.
            PrintLine(1, "//slice the back wall")
            PrintLine(1, "{")
            PrintLine(1, "translate([housewidth, houselength, peakheight])")
            PrintLine(1, "rotate([0, 90, 180])")
            PrintLine(1, "linear_extrude((houselength*2))")
            PrintLine(1, " polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
            PrintLine(1, "}")

            PrintLine(1, "")
            PrintLine(1, "//nip off the upper log")
            PrintLine(1, "{")
            PrintLine(1, "translate([0, 0, peakheight])")
            PrintLine(1, "     cube([housewidth,houselength, logdiameter]);")
            PrintLine(1, "}")

            PrintLine(1, "")
            PrintLine(1, "}")
            PrintLine(1, "")

        End If


        ' Side logs run along y: rotate([90,0,0]) turns the cylinder's axis to −y, so starting at
        ' y = houselength it ends at y = 0. With 46.55 / 3.4 + 1 = 14.69, 14 rows are stacked.
        If RadioButton10.Checked Or RadioButton8.Checked Then
            PrintLine(1, "//starting right wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "for (I =[1:1:peakmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "   j=((I-1)*(logdiameter-logoverlap)) + (logdiameter / 2);")
            ' x = 80 − 1.75 − 2 = 76.25, so the east logs sit logoffset in from the east edge.
            PrintLine(1, "   translate([housewidth - (logdiameter/2)-logoffset,houselength,  j])")
            PrintLine(1, "   rotate([90,0,0])")
            PrintLine(1, "   cylinder(h=" & CStr(HouseLength) & ", r=" & CStr(LogDiameter / 2) & ", $fn=32);")
            PrintLine(1, "   }")

            PrintLine(1, "    //capstone")
            PrintLine(1, "    {")
            PrintLine(1, "    //translate([0, houselength - logdiameter-logoffset, backwallheight ])")
            PrintLine(1, "    translate([0, houselength - logdiameter-logoffset, peakmaxrow+10 ])")
            PrintLine(1, "    cube([housewidth, logdiameter, logdiameter]);")
            PrintLine(1, "    }")

            PrintLine(1, "")
            PrintLine(1, " ")
            PrintLine(1, "")
            'RoofType
            If RoofType = "Peaked" Then
                ' The two gable prisms use loftheight, which the variable block writes only for a
                ' peaked roof; the 0.9 in the extrusion makes each cut pass right through the log
                ' wall.
                PrintLine(1, " //back peak")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth-logdiameter-logoffset, 0, wallheight+2*loftheight])")
                PrintLine(1, "   rotate([180,90,180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0,houselength], [2*(peakheight-wallheight),houselength],[0,0],[0, houselength]]);")
                PrintLine(1, "   }")
                PrintLine(1, "")
                PrintLine(1, "   //front peak ")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth-logoffset, houselength , wallheight+2*loftheight])")
                PrintLine(1, "   rotate([0, 90, 180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[2*(peakheight-wallheight), houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If

            ' Sloped roof: one prism cuts the full-length slope, then a block above peakheight
            ' removes any log rising past the high end.
            If RoofType = "Sloped" Then
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth, houselength , peakheight])")

                PrintLine(1, "   rotate([0, 90, 180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
                PrintLine(1, "//nip off the upper log")
                PrintLine(1, "{")
                PrintLine(1, "translate([0, 0, peakheight])")
                PrintLine(1, "     cube([housewidth,houselength, logdiameter]);")
                PrintLine(1, "}")

                PrintLine(1, "")
                PrintLine(1, "")
            End If
            PrintLine(1, "}   //End Right Wall Difference")
            PrintLine(1, "")
        End If

        'Print left hand wall only
        If RadioButton10.Checked Or RadioButton6.Checked Then
            ' The west wall mirrors the east wall; logs are centred at x = 2 + 1.75 = 3.75.
            PrintLine(1, "//starting left wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, "for (I =[1:1:peakmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "   j=((I-1)*(logdiameter-logoverlap)) + (logdiameter / 2);")
            PrintLine(1, "   translate([logoffset+(logdiameter/2),houselength,  j])")
            PrintLine(1, "   rotate([90,0,0])")
            PrintLine(1, "   cylinder(h=" & CStr(HouseLength) & ", r=" & CStr(LogDiameter / 2) & ", $fn=32);")
            PrintLine(1, "   }")

            PrintLine(1, "    //capstone")
            PrintLine(1, "    {")
            PrintLine(1, "    //translate([0, houselength - logdiameter-logoffset, backwallheight ])")
            PrintLine(1, "    translate([0, houselength - logdiameter-logoffset, peakmaxrow+10 ])")
            PrintLine(1, "    cube([housewidth, logdiameter, logdiameter]);")
            PrintLine(1, "    }")

            PrintLine(1, " ")
            PrintLine(1, " ")
            PrintLine(1, " ")
            If RoofType = "Peaked" Then
                PrintLine(1, " //back peak")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([logoffset, 0, wallheight+2*loftheight])")
                PrintLine(1, "   rotate([180,90,180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0,houselength], [2*(peakheight-wallheight),houselength],[0,0],[0, houselength]]);")
                PrintLine(1, "   }")
                PrintLine(1, "")
                PrintLine(1, "   //front peak ")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([logoffset+logdiameter, houselength , wallheight+2*loftheight])")
                PrintLine(1, "   rotate([0, 90, 180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[2*(peakheight-wallheight), houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If
            If RoofType = "Sloped" Then

                PrintLine(1, "   //front peak")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([logoffset+logdiameter, houselength , peakheight])")

                PrintLine(1, "   rotate([0, 90, 180])")
                PrintLine(1, "   linear_extrude((substratethickness + logdiameter + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")

                PrintLine(1, "//nip off the upper log")
                PrintLine(1, "{")
                PrintLine(1, "translate([0, 0, peakheight])")
                PrintLine(1, "     cube([housewidth,houselength, logdiameter]);")
                PrintLine(1, "}")

                PrintLine(1, "")

            End If
            PrintLine(1, "}  //Ending Left Wall")

        End If

        ' Marks the end of the generated walls in the script.
        PrintLine(1, "  //Ending All Walls")

    End Sub

    ''' <summary>
    ''' Writes a clapboard building: a block of OpenSCAD variables, then for each selected wall a
    ''' difference() in which one wedge per board row, a capstone block and corner mitres are cut
    ''' from a solid slab.
    ''' </summary>
    Private Sub PrintClapboardBuilding()
        ' OpenSCAD's sin takes degrees, so clapboardwidth is sin(10) × 2.33 ≈ 0.405 for the
        ' sample; that is how deep each board's lap is cut.
        PrintLine(1, "substratethickness = " & CStr(SubstrateThickness) & ";")
        PrintLine(1, "clapboardheight = " & CStr(ClapBoardHeight) & ";")
        PrintLine(1, "thisangle = " & CStr(ClapBoardAngle) & ";")
        PrintLine(1, "clapboardwidth = sin(thisangle) * clapboardheight;")
        PrintLine(1, "houselength = " & CStr(HouseLength) & ";")
        PrintLine(1, "housewidth = " & CStr(HouseWidth) & ";")
        PrintLine(1, "wallheight = " & CStr(WallHeight) & ";")
        PrintLine(1, "rooftype = " + Chr(34) + RoofType + Chr(34) + ";")

        'RoofType
        If RoofType = "Peaked" Then
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            ' Script-side roof height: 35 + tan(30) × 20 = 46.55 for the sample.
            PrintLine(1, "peakheight = wallheight + tan(" & CStr(RoofAngle) & ")" & " * (houselength/2.0);")
        End If

        'RoofType
        If RoofType = "Sloped" Then
            ' The back wall's height is computed in VB with radians and written as a literal,
            ' 58.09 for the sample.
            PrintLine(1, "backwallheight = " & CStr(WallHeight + Math.Tan((RoofAngle / 360) * 2.0# * Pi) * HouseLength) & ";")
            PrintLine(1, "peakheight = wallheight + tan(" & CStr(RoofAngle) & ")" & " * (houselength);")
        End If

        'RoofType
        If RoofType = "No Roof" Then
            PrintLine(1, "backwallheight = " & CStr(WallHeight) & ";")
            PrintLine(1, "peakheight = wallheight ;")
        End If

        ' Row counts for the sample: 16 front rows, 16 back rows for a peaked roof, and 20 side
        ' rows up to the 46.55 peak.
        PrintLine(1, "maxrow = (wallheight / clapboardheight) + 1;")
        PrintLine(1, "backmaxrow = (backwallheight / clapboardheight) + 1;")
        PrintLine(1, "extrudepeakheight = peakheight + clapboardheight;")
        PrintLine(1, "peakmaxrow = (peakheight / clapboardheight) + 1;")
        PrintLine(1, "bevelsize = clapboardwidth + substratethickness + 0.001;")
        PrintLine(1, "wallthickness = substratethickness + clapboardwidth;")

        ' The front wall is drawn when all walls or only the south wall is chosen.
        If RadioButton10.Checked Or RadioButton7.Checked Then
            PrintLine(1, "//front (South) wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "    translate([0, 0, 0])")
            PrintLine(1, "        cube([housewidth, wallthickness, wallheight]);")
            PrintLine(1, "")

            ' rotate([90,0,90]) maps the polygon's x to depth (y) and its y to height (z) and
            ' extrudes along x for the full width. The wedge is zero deep at a row's bottom and
            ' clapboardwidth deep at its top, so each board gets a sloped face, and rows repeat
            ' every clapboardheight.
            PrintLine(1, "for (I =[1:1:maxrow])")
            PrintLine(1, "   {")

            PrintLine(1, "   translate([0, 0, (I - 1) * clapboardheight])")
            PrintLine(1, "            rotate([90, 0, 90])")
            PrintLine(1, "            linear_extrude(housewidth)")
            PrintLine(1, "            polygon(points =[[0, 0], [clapboardwidth, clapboardheight],[0, clapboardheight],[0, 0]]);")

            PrintLine(1, "   }")
            ' 16 rows reach 37.28, above the 35 wall; the block from wallheight up, one board
            ' tall, trims that excess.
            PrintLine(1, "   //capstone")
            PrintLine(1, "   translate([0, 0, wallheight])")
            PrintLine(1, "            rotate([0, 0, 0])")
            PrintLine(1, "            cube([housewidth, wallthickness, clapboardheight]);")
            ' Corner mitres as in the board-and-batten front wall, extruded only to wallheight
            ' because this wall stops there.
            PrintLine(1, "   //left bevel")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "            rotate([0, 0, 0])")
            PrintLine(1, "            linear_extrude(wallheight)")
            PrintLine(1, "            polygon(points =[[0, 0],[0, bevelsize],[bevelsize, bevelsize],[0, 0]]);")
            PrintLine(1, "   //right bevel")
            PrintLine(1, "   linear_extrude(wallheight)")
            PrintLine(1, "            polygon(points =[[housewidth, 0],[housewidth, bevelsize],[housewidth-bevelsize, bevelsize],[housewidth, 0]]);")
            PrintLine(1, "}")
        End If

        PrintLine(1, "")
        ' The back wall repeats the front one against y = houselength, up to backwallheight; for
        ' the sample sloped roof 58.09 / 2.33 + 1 = 25.93 gives 25 rows.
        If RadioButton10.Checked Or RadioButton9.Checked Then
            PrintLine(1, "//back (North)  all")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([0, houselength - wallthickness, 0])")
            PrintLine(1, "            cube([housewidth, wallthickness, backwallheight]);")

            PrintLine(1, "for (I =[1:1:backmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "   translate([0, houselength, (I - 1) * clapboardheight])")
            PrintLine(1, "   rotate([90, -180, 90])")
            PrintLine(1, "   linear_extrude(housewidth)")
            PrintLine(1, "   polygon(points =[[0, 0],[clapboardwidth, 0],[0, clapboardheight], [0, 0]]);")
            PrintLine(1, "   }")

            ' The capstone trims rows above backwallheight, just as the front one trims above
            ' wallheight.
            PrintLine(1, "    //capstone")
            PrintLine(1, "        translate([0, houselength - wallthickness, backwallheight])")
            PrintLine(1, "        cube([housewidth, wallthickness, clapboardheight]);")
            PrintLine(1, "   //left bevel")
            PrintLine(1, "   translate([0, houselength - wallthickness - 0.01, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(backwallheight)")
            PrintLine(1, "   polygon(points =[[bevelsize, 0],[0, bevelsize],[0, 0],[bevelsize, 0]]);")
            PrintLine(1, "   //right bevel")
            PrintLine(1, "")

            PrintLine(1, "   translate([housewidth-bevelsize+.01, houselength - bevelsize, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(backwallheight)")
            PrintLine(1, "   polygon(points =[[0, 0],[bevelsize, bevelsize],[bevelsize, 0],[0, 0]]);")
            PrintLine(1, "}")

        End If

        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "")

        ' The east wall rises to peakheight; its board rows run along y for the full length and
        ' number peakmaxrow, 20 for the sample.
        If RadioButton10.Checked Or RadioButton8.Checked Then
            PrintLine(1, "//right (East) wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([housewidth-wallthickness, 0, 0])")
            PrintLine(1, "cube([substratethickness+clapboardwidth, houselength, peakheight]);")
            PrintLine(1, "")
            PrintLine(1, "")

            PrintLine(1, "for (I =[1:1:peakmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "    translate([housewidth-clapboardwidth+.01, houselength, (I - 1) * clapboardheight])")
            PrintLine(1, "    rotate([270, -180, 180])")
            PrintLine(1, "    linear_extrude(houselength)")
            PrintLine(1, "    polygon(points =[[clapboardwidth, 0],[clapboardwidth, clapboardheight],[0, clapboardheight], [clapboardwidth, 0]]);")

            PrintLine(1, "   }")
            PrintLine(1, "")
            PrintLine(1, "")

            ' Both end mitres run to extrudepeakheight, one board above the peak, so the cut
            ' clears the wall's top.
            PrintLine(1, "   //lower bevel")
            PrintLine(1, "{")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(extrudepeakheight)")
            PrintLine(1, "   polygon(points =[[housewidth, 0],[housewidth-bevelsize, bevelsize],[housewidth-bevelsize, 0],[housewidth, 0]]);")
            PrintLine(1, "}")
            PrintLine(1, "   //upper bevel")
            PrintLine(1, "{")
            PrintLine(1, "   //translate([0,0,0])")
            PrintLine(1, "   //rotate([0,0,0])")
            PrintLine(1, "  linear_extrude(extrudepeakheight)")
            PrintLine(1, "  polygon(points =[[housewidth, houselength],[housewidth-bevelsize, houselength - bevelsize],[housewidth-bevelsize, houselength],[housewidth, houselength]]);")
            PrintLine(1, "}")
            PrintLine(1, "")

            ' Two mirrored prisms, each with legs houselength / 2 and peakheight − wallheight,
            ' leave the gable outline; the extrusion is 0.9 thicker than the wall so each cut
            ' passes right through.
            If RoofType = "Peaked" Then
                PrintLine(1, " //right peak #1")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth-bevelsize, houselength / 2, peakheight])")
                PrintLine(1, "   rotate([180, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "   }")
                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth, houselength / 2, peakheight])")
                PrintLine(1, "   rotate([0, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "   }")
            End If
            ' One prism over the full length leaves a single slope in place of the gable.
            If RoofType = "Sloped" Then

                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")
                PrintLine(1, "   translate([housewidth, houselength , peakheight])")
                PrintLine(1, "   rotate([0, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If

            PrintLine(1, "")
            PrintLine(1, "}   //End Right Wall Difference")

        End If

        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "")

        ' The west wall mirrors the east wall at x = 0 with board rows, end mitres and roof
        ' prisms.
        If RadioButton10.Checked Or RadioButton6.Checked Then
            PrintLine(1, "//left (West) wall")
            PrintLine(1, "")
            PrintLine(1, "difference()")
            PrintLine(1, "{")
            PrintLine(1, "translate([0, 0, 0])")
            PrintLine(1, "                    cube([substratethickness+clapboardwidth, houselength, peakheight]);")
            PrintLine(1, "")

            PrintLine(1, "for (I =[1:1:peakmaxrow])")
            PrintLine(1, "   {")
            PrintLine(1, "   translate([0, 0, (I * clapboardheight)])")
            PrintLine(1, "   rotate([270,0,0])")
            PrintLine(1, "   linear_extrude(0, 0, houselength)")
            PrintLine(1, "   polygon(points =[[0, 0], [clapboardwidth, clapboardheight],[0, clapboardheight],[0, 0]]);")

            PrintLine(1, "   }")
            PrintLine(1, "   //lower bevel")
            PrintLine(1, "   {")
            PrintLine(1, "   translate([0, 0, 0])")
            PrintLine(1, "   rotate([0, 0, 0])")
            PrintLine(1, "   linear_extrude(extrudepeakheight)")
            PrintLine(1, "   polygon(points =[[0, 0],[bevelsize, bevelsize],[bevelsize, 0],[0, 0]]);")
            PrintLine(1, "  }")
            PrintLine(1, "")
            PrintLine(1, " //upper bevel")
            PrintLine(1, "  {")
            PrintLine(1, "  //translate([0,0,0])")
            PrintLine(1, "  //rotate([0,0,0])")
            PrintLine(1, "  linear_extrude(extrudepeakheight)")
            PrintLine(1, "  polygon(points =[[0, houselength],[bevelsize, houselength - bevelsize],[bevelsize, houselength],[0, houselength]]);")
            PrintLine(1, " }")

            ' Same gable pair as the east wall, placed at the west side; the −0.01 shift moves the
            ' first prism just outside the wall face.
            If RoofType = "Peaked" Then
                PrintLine(1, " //left peak #1")
                PrintLine(1, " {")
                PrintLine(1, " translate([-.01, houselength / 2, peakheight])")
                PrintLine(1, " rotate([180, 90, 180])")
                PrintLine(1, " linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, " polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, " }")
                PrintLine(1, "")
                PrintLine(1, " //left peak #2")
                PrintLine(1, "{")
                PrintLine(1, "translate([bevelsize, houselength / 2, peakheight])")
                PrintLine(1, "rotate([0, 90, 180])")
                PrintLine(1, "linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "polygon(points =[[0, houselength / 2],[peakheight-wallheight, houselength / 2],[0, 0],[0, houselength / 2]]);")
                PrintLine(1, "}")
            End If
            ' One full-length prism gives the sloped outline, as on the east wall.
            If RoofType = "Sloped" Then
                PrintLine(1, "")
                PrintLine(1, "   //right peak #2")
                PrintLine(1, "   {")

                PrintLine(1, "   translate([bevelsize, houselength , peakheight])")
                PrintLine(1, "   rotate([0, 90, 180])")

                PrintLine(1, "   linear_extrude((substratethickness + clapboardwidth + 0.9))")
                PrintLine(1, "   polygon(points =[[0, houselength],[peakheight-wallheight, houselength],[0, 0],[0, houselength]]);")
                PrintLine(1, "   }")
            End If
            PrintLine(1, "}")
        End If
    End Sub
End Class
