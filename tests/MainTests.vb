''' <summary>
''' Exercises the calculator form end to end by opening it, moving its sliders, sending it raw
''' window messages, and then reading its labels, the colours in its report box, and the clipboard.
''' Each test opens its own form through Shown and disposes it at the end. Slide, Report and ColorOf
''' all find controls by their design names, so renaming a control in the form breaks these tests.
''' Within a test, every slider move keeps the earlier ones, so each expected figure depends on all
''' of the moves before it.
''' </summary>
Public Class MainTests
    Private Shared Function Shown() As Main
        Dim form As New Main()
        form.Show()
        ' Pumps the pending messages so the handlers run after Show, and the labels and report are
        ' filled in before any assertion reads them.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(form As Main, name As String) As T
        ' Searches nested containers too; indexing the first match throws if no control has that
        ' name, and DirectCast throws if the control is of another type.
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Report(form As Main) As String
        ' Strips carriage returns so the expected strings can use vbLf alone as the line break.
        Return Find(Of RichTextBox)(form, "txtResults").Text.Replace(vbCr, "")
    End Function

    ''' <summary>Moves a slider as a user drags it, then checks the label beside it and lines of the report.</summary>
    Private Shared Sub Slide(form As Main, slider As String, value As Integer, label As String, shown As String, ParamArray lines As String())
        ' Assigning Value raises ValueChanged only when the value actually differs, and it throws
        ' if the value lies outside the slider's Minimum to Maximum range.
        Find(Of TrackBar)(form, slider).Value = value
        Assert.Equal(shown, Find(Of Label)(form, label).Text)
        For Each line In lines
            Assert.Contains(line, Report(form))
        Next
    End Sub

    Private Shared Function ColorOf(form As Main, text As String) As Color
        Dim box = Find(Of RichTextBox)(form, "txtResults")
        ' Selects the first occurrence of the text; if the text is absent, IndexOf gives -1, and
        ' Select rejects a negative start.
        box.Select(box.Text.IndexOf(text), text.Length)
        Return box.SelectionColor
    End Function

    ''' <summary>
    ''' These are the standard Win32 message numbers for a key press, a typed character and a
    ''' right-button press, plus the flag that marks the right button as down.
    ''' </summary>
    Private Const WM_KEYDOWN = &H100, WM_CHAR = &H102, WM_RBUTTONDOWN = &H204, MK_RBUTTON = 2

    ''' <summary>Delivers a window message to a control as the message loop does for a user's input.</summary>
    Private Shared Sub Send(target As Control, msg As Integer, wParam As Integer, lParam As Integer)
        ' WndProc is protected, so reflection calls it directly and skips the message queue;
        ' reading Handle creates the window first if it does not exist yet.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(target, {Message.Create(target.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))})
    End Sub

    Private Shared Function IconBytes(icon As Icon) As Byte()
        Using stream As New IO.MemoryStream()
            ' Icon does not compare by value, so both icons are saved to bytes and the arrays are
            ' compared.
            icon.Save(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StartShowsTitleIconAndDefaultReport()
        Using form = Shown()
            ' The title must carry the assembly's own version, so it changes with every build
            ' number.
            Dim version = GetType(Main).Assembly.GetName().Version.ToString()
            Assert.Equal("1-Wire Pullup Resistor Calculator (Rev. " & version & ")", form.Text)
            ' Loads the same resource key that the designer assigns to the form's icon.
            Dim icon = DirectCast(New ComponentModel.ComponentResourceManager(GetType(Main)).GetObject("$this.Icon"), Icon)
            Assert.Equal(IconBytes(icon), IconBytes(form.Icon))
            Dim text = Report(form)
            Assert.Contains("HOST PARAMETERS:" & vbLf & "VOL: 0.60V" & vbLf & "IOL: 8.50mA" & vbLf & "Max VIL: 0.80V", text)
            Assert.Contains("SLAVE PARAMETERS:" & vbLf & "VOL: 0.40V" & vbLf & "IOL: 4.00mA" & vbLf & "Max VIL: 0.50V" & vbLf &
                            "Minimum Operating Voltage (Vpup Min): 2.80V" & vbLf & "Maximum Operating Voltage (Vpup Max): 5.25V" & vbLf &
                            "Maximum Current Required (Imax): 0.800mA", text)
            ' Expects 4.00 V plus or minus 5%, which gives 3.800 V and 4.200 V.
            Assert.Contains("Supply Tolerance: +/-5%" & vbLf & "Vpup Min: 3.800V - O.K." & vbLf & "Vpup Max: 4.200V - O.K.", text)
            Assert.Contains("Rpup Min: 466 Ohms", text)
            Assert.Contains("Rpup Min. Deliverable Current: 2.146mA", text)
            Assert.Contains("Rpup Max: 1250 Ohms - O.K.", text)
            Assert.Equal(Color.Green, ColorOf(form, "Rpup Max: 1250 Ohms - O.K."))
        End Using
    End Sub

    <Fact>
    Public Sub HostSlidersWriteLabelsReportAndRpupMin()
        Using form = Shown()
            ' The slider scales differ: 100 on the host VOL slider shows 1.00 V, 1 on the host IOL
            ' slider shows 0.10 mA, and 500 on the slave Imax slider shows 0.500 mA.
            Slide(form, "HostVOLSlider", 100, "lblHostVOL", "1.00 V", "HOST PARAMETERS:" & vbLf & "VOL: 1.00V", "Rpup Min: 776 Ohms")
            Slide(form, "HostVILSlider", 10, "lblHostVIL", "0.10 V", "Max VIL: 0.10V" & vbLf & vbLf & "SLAVE", "Rpup Min: 3700 Ohms")
            ' The 1.00V VOL from the first move is still in the report, because the moves
            ' accumulate.
            Slide(form, "HostIOLSlider", 1, "lblHostIOL", "0.10 mA", "VOL: 1.00V" & vbLf & "IOL: 0.10mA", "Rpup Min: 66000 Ohms")
        End Using
    End Sub

    <Fact>
    Public Sub SlaveSlidersWriteLabelsReportAndFigures()
        Using form = Shown()
            Slide(form, "SlaveIMAXSlider", 500, "lblSlaveIMAX", "0.500 mA",
                  "Maximum Current Required (Imax): 0.500mA", "Rpup Max: 2000 Ohms - O.K.")
            Slide(form, "SlaveVpupMinSlider", 300, "lblSlaveVpupMin", "3.00 V", "Minimum Operating Voltage (Vpup Min): 3.00V",
                  "Rpup Min. Deliverable Current: 1.717mA", "Rpup Max: 1600 Ohms - O.K.")
            Slide(form, "SlaveVOLSlider", 80, "lblSlaveVOL", "0.80 V", "SLAVE PARAMETERS:" & vbLf & "VOL: 0.80V", "Rpup Min: 750 Ohms")
            Slide(form, "SlaveVILSlider", 20, "lblSlaveVIL", "0.20 V", "Max VIL: 0.20V" & vbLf & "Minimum", "Rpup Min: 1271 Ohms")
            Slide(form, "SlaveIOLSlider", 20, "lblSlaveIOL", "2.00 mA", "VOL: 0.80V" & vbLf & "IOL: 2.00mA", "Rpup Min: 1500 Ohms")
            Slide(form, "SlaveVpupMaxSlider", 410, "lblSlaveVpupMax", "4.10 V",
                  "Maximum Operating Voltage (Vpup Max): 4.10V", "Vpup Max: 4.200V - PROBLEM")
        End Using
    End Sub

    <Fact>
    Public Sub SupplyOutsideSlaveRangeIsReportedWithoutPullup()
        Using form = Shown()
            ' 2.80 V less 5% gives the expected 2.660 V, which is below the slave's 2.80 V
            ' minimum.
            Slide(form, "SystemVpupSlider", 280, "lblVpup", "2.80 V", "Vpup Min: 2.660V - PROBLEM",
                  "Vpup Min Corrective Action: Raise the system's supply level above 2.80V.")
            Dim minimum = Find(Of Label)(form, "lblMinVpup")
            Assert.Equal("2.660V Violation - Does not meet slave device's minimum Vpup voltage.", minimum.Text)
            Assert.Equal(Color.Red, minimum.ForeColor)
            Assert.Equal(Color.Red, ColorOf(form, "Vpup Min: 2.660V - PROBLEM"))
            ' While the supply is out of range, the report leaves out the whole pullup resistor
            ' section.
            Assert.DoesNotContain("PULLUP RESISTOR", Report(form))

            ' 6.00 V plus 5% gives 6.300 V, which is above the 5.25 V maximum.
            Slide(form, "SystemVpupSlider", 600, "lblVpup", "6.00 V", "Vpup Max: 6.300V - PROBLEM",
                  "Vpup Max Corrective Action: Lower the system's supply level below 5.25V.")
            Dim maximum = Find(Of Label)(form, "lblMaxVpup")
            Assert.Equal("6.300V Violation", maximum.Text)
            Assert.Equal(Color.Red, maximum.ForeColor)
            ' The minimum label turns back to green once the lower bound passes again.
            Assert.Equal(Color.Green, minimum.ForeColor)
            Assert.DoesNotContain("PULLUP RESISTOR", Report(form))

            ' Restores the supply before the tolerance is widened; no report line is checked at
            ' this step.
            Slide(form, "SystemVpupSlider", 400, "lblVpup", "4.00 V")
            Slide(form, "VpupToleranceSlider", 10, "lblVpupTolerance", "+/-10%",
                  "Supply Tolerance: +/-10%" & vbLf & "Vpup Min: 3.600V - O.K." & vbLf & "Vpup Max: 4.400V - O.K.", "PULLUP RESISTOR")
            Assert.Equal("3.600V", minimum.Text)
            Assert.Equal("4.400V", maximum.Text)
            Assert.Equal(Color.Green, maximum.ForeColor)
            Assert.Equal(Color.Green, ColorOf(form, "Vpup Max: 4.400V - O.K."))
        End Using
    End Sub

    <Fact>
    Public Sub RpupMaxFollowsTheDeliverableCurrentAndTheTimingLimit()
        Using form = Shown()
            ' A required current of 4.000 mA exceeds the 2.146 mA the minimum resistor can
            ' deliver, so the Rpup Max line is not reported.
            Slide(form, "SlaveIMAXSlider", 4000, "lblSlaveIMAX", "4.000 mA",
                  "Rpup Min: 466 Ohms", "Max Deliverable Current: 2.146mA - PROBLEM")
            Assert.Equal(Color.Red, ColorOf(form, "Max Deliverable Current: 2.146mA - PROBLEM"))
            Assert.DoesNotContain("Rpup Max", Report(form))

            ' A tiny current pushes Rpup Max to 1000000 Ohms, which is shown in red with the
            ' timing note instead of an O.K.
            Slide(form, "SlaveIMAXSlider", 1, "lblSlaveIMAX", "0.001 mA", "Rpup Min. Deliverable Current: 2.146mA",
                  "Rpup Max: 1000000 Ohms" & vbLf & "Rpup Max Note: Rpup values above 2.2k Ohms may adversely affect timing.")
            Assert.Equal(Color.Red, ColorOf(form, "Rpup Max: 1000000 Ohms"))
        End Using
    End Sub

    <Fact>
    Public Sub KeysTypedInTheReportAreSuppressed()
        Using form = Shown()
            Dim box = Find(Of RichTextBox)(form, "txtResults")
            Dim before = box.Text
            ' Sends both the key-down and the character message, so that neither path can change
            ' the text.
            Send(box, WM_KEYDOWN, Keys.X, 0)
            Send(box, WM_CHAR, AscW("x"c), 0)
            Assert.Equal(before, box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RightClickCopiesTheReportAndConfirms()
        Using form = Shown()
            Dim box = Find(Of RichTextBox)(form, "txtResults")
            Dim caption As String = Nothing
            ' If the click opens a modal window, Send does not return until that window closes;
            ' the timer ticks inside that window's message loop, records its caption and closes
            ' it.
            Using closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick,
                    Sub()
                        For Each other In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                            caption = other.Text
                            other.Close()
                        Next
                    End Sub
                closer.Start()
                ' lParam packs y into the high word and x into the low word, so the click lands at
                ' the point (10, 10) in the box.
                Send(box, WM_RBUTTONDOWN, MK_RBUTTON, (10 << 16) Or 10)
            End Using
            Assert.Equal("Copy to Clipboard", caption)
            ' The clipboard must hold the whole report text.
            Assert.Equal(box.Text, Clipboard.GetText())
        End Using
    End Sub
End Class
