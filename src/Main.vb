' A Windows Forms calculator for sizing the pull-up resistor (Rpup) on a line that a host and a
' slave each drive low, fed from a supply Vpup with a percentage tolerance. Each slider handler
' scales its slider into a field, refreshes its label, and then calls CalculateMinMaxVpups and
' CalculateRpupMin, in that order. CalculateMinMaxVpups clears and rewrites the results box and
' leaves the supply window in SystemMinVpup and SystemMaxVpup. CalculateRpupMin reads that window
' and appends the resistor range only when the window fits the slave's limits. The results box
' ignores typing, and a right-click copies all of its text.
Imports System.Reflection

Public Class Main
    ''' <summary>
    ''' Voltages are held in volts, taken from sliders that count hundredths of a volt.
    ''' </summary>
    Dim HostVOL As Double
    ''' <summary>
    ''' Sink currents are held in milliamps and are converted to amps only inside CalculateRpupMin.
    ''' </summary>
    Dim HostIOL As Double
    Dim HostVIL As Double
    Dim SlaveVOL As Double
    Dim SlaveIOL As Double
    Dim SlaveVIL As Double
    Dim SlaveVpupMin As Double
    Dim SlaveVpupMax As Double
    ''' <summary>
    ''' Held in milliamps with three decimals, so the 800 set at load becomes 0.800 mA.
    ''' </summary>
    Dim SlaveIMAX As Double
    Dim SystemVpup As Double
    ''' <summary>
    ''' Whole percent, applied symmetrically around SystemVpup.
    ''' </summary>
    Dim SystemVpupTolerance As Double
    ''' <summary>
    ''' Written by CalculateMinMaxVpups and read by CalculateRpupMin, so the two calls must stay in
    ''' that order.
    ''' </summary>
    Dim SystemMinVpup As Double
    Dim SystemMaxVpup As Double
    ''' <summary>
    ''' Both resistor limits are in ohms.
    ''' </summary>
    Dim RpupMin As Double
    Dim RpupMax As Double
    ''' <summary>
    ''' In milliamps, for direct comparison with SlaveIMAX.
    ''' </summary>
    Dim MaxDeliverableCurrent As Double

    Private Sub HostVOLSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HostVOLSlider.ValueChanged
        ' The slider counts hundredths of a volt, so 60 becomes 0.60 V.
        HostVOL = HostVOLSlider.Value * 0.01
        lblHostVOL.Text = HostVOL.ToString("F2") & " V"
        ' CalculateMinMaxVpups must run first because it clears the results box and sets the
        ' supply window that CalculateRpupMin checks.
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub HostIOLSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HostIOLSlider.ValueChanged
        ' The slider counts tenths of a milliamp, so 85 becomes 8.5 mA.
        HostIOL = HostIOLSlider.Value * 0.1
        lblHostIOL.Text = HostIOL.ToString("F2") & " mA"
        CalculateMinMaxVpups()
        CalculateRpupMin()

    End Sub

    Private Sub HostVILSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HostVILSlider.ValueChanged
        HostVIL = HostVILSlider.Value * 0.01
        lblHostVIL.Text = HostVIL.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub


    Private Sub SlaveVILSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveVILSlider.ValueChanged
        SlaveVIL = SlaveVILSlider.Value * 0.01
        lblSlaveVIL.Text = SlaveVIL.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub SlaveVOLSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveVOLSlider.ValueChanged
        SlaveVOL = SlaveVOLSlider.Value * 0.01
        lblSlaveVOL.Text = SlaveVOL.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub
    Private Sub SlaveIOLSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveIOLSlider.ValueChanged
        SlaveIOL = SlaveIOLSlider.Value * 0.1
        lblSlaveIOL.Text = SlaveIOL.ToString("F2") & " mA"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub
    Private Sub SlaveIMAXSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveIMAXSlider.ValueChanged
        ' The slider counts thousandths of a milliamp, so 800 becomes 0.800 mA, shown with three
        ' decimals.
        SlaveIMAX = SlaveIMAXSlider.Value * 0.001
        lblSlaveIMAX.Text = SlaveIMAX.ToString("F3") & " mA"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub
    Private Sub SystemVpupSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemVpupSlider.ValueChanged
        ' Nominal supply in hundredths of a volt, so 400 becomes 4.00 V; the tolerance is applied
        ' later to get the window.
        SystemVpup = SystemVpupSlider.Value * 0.01
        lblVpup.Text = SystemVpup.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub SlaveVpupMinSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveVpupMinSlider.ValueChanged
        SlaveVpupMin = SlaveVpupMinSlider.Value * 0.01
        lblSlaveVpupMin.Text = SlaveVpupMin.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub SlaveVpupMaxSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveVpupMaxSlider.ValueChanged
        SlaveVpupMax = SlaveVpupMaxSlider.Value * 0.01
        lblSlaveVpupMax.Text = SlaveVpupMax.ToString("F2") & " V"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub VpupToleranceSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VpupToleranceSlider.ValueChanged
        ' Used as a plain whole percent with no scaling, so the label shows the number as it is.
        SystemVpupTolerance = VpupToleranceSlider.Value
        lblVpupTolerance.Text = "+/-" & SystemVpupTolerance.ToString & "%"
        CalculateMinMaxVpups()
        CalculateRpupMin()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends the running assembly's version to the window title.
        Dim version As String = Assembly.GetExecutingAssembly.GetName.Version.ToString()
        Me.Text = Me.Text & " (Rev. " & version & ")"
        ' Each Value assignment below can fire that slider's handler, so the results are rebuilt
        ' many times during load. Runs made before later sliders are set see those fields still at
        ' zero.
        HostVOLSlider.SmallChange = 1
        HostVOLSlider.LargeChange = 1
        HostVOLSlider.Value = 60 'Default = 0.6V
        HostVOLSlider.Minimum = 1
        HostVOLSlider.Maximum = 100

        HostIOLSlider.SmallChange = 1
        HostIOLSlider.LargeChange = 1
        HostIOLSlider.Value = 85 'Default = 8.5mA
        HostIOLSlider.Minimum = 1
        HostIOLSlider.Maximum = 100

        HostVILSlider.SmallChange = 1
        HostVILSlider.LargeChange = 1
        HostVILSlider.Value = 80 'Default = 0.8
        HostVILSlider.Minimum = 1
        HostVILSlider.Maximum = 100
        
        SlaveVOLSlider.SmallChange = 1
        SlaveVOLSlider.LargeChange = 1
        SlaveVOLSlider.Value = 40 ' Default = 0.4
        SlaveVOLSlider.Minimum = 1
        SlaveVOLSlider.Maximum = 100

        SlaveIOLSlider.SmallChange = 1
        SlaveIOLSlider.LargeChange = 1
        SlaveIOLSlider.Value = 40 'Default = 4.0mA
        SlaveIOLSlider.Minimum = 1
        SlaveIOLSlider.Maximum = 100
        
        SlaveVILSlider.SmallChange = 1
        SlaveVILSlider.LargeChange = 1
        SlaveVILSlider.Value = 50 'Default = 0.5V
        SlaveVILSlider.Minimum = 1
        SlaveVILSlider.Maximum = 100

        SlaveIMAXSlider.SmallChange = 1
        SlaveIMAXSlider.LargeChange = 1
        SlaveIMAXSlider.Minimum = 1
        SlaveIMAXSlider.Maximum = 4000
        SlaveIMAXSlider.Value = 800 'Default = 800uA

        SlaveVpupMinSlider.SmallChange = 1
        SlaveVpupMinSlider.LargeChange = 1
        SlaveVpupMinSlider.Minimum = 280
        SlaveVpupMinSlider.Maximum = 600
        ' Moving the value to 600 and then to 280 guarantees a real change, so a handler that runs
        ' only on change still sets SlaveVpupMin even if the value was already 280.
        SlaveVpupMinSlider.Value = 600
        SlaveVpupMinSlider.Value = 280 'Default = 2.8V

        SlaveVpupMaxSlider.SmallChange = 1
        SlaveVpupMaxSlider.LargeChange = 1
        SlaveVpupMaxSlider.Minimum = 280
        SlaveVpupMaxSlider.Maximum = 600
        SlaveVpupMaxSlider.Value = 525 'Default = 5.25V

        SystemVpupSlider.SmallChange = 1
        SystemVpupSlider.LargeChange = 1
        SystemVpupSlider.Minimum = 280
        SystemVpupSlider.Maximum = 600
        SystemVpupSlider.Value = 400 'Default = 4.00V

        VpupToleranceSlider.SmallChange = 1
        VpupToleranceSlider.LargeChange = 1
        VpupToleranceSlider.Value = 5 'Default = +/-5%
        VpupToleranceSlider.Minimum = 0
        VpupToleranceSlider.Maximum = 20

    End Sub

    ''' <summary>
    ''' Rebuilds the results box from scratch, listing every input and then judging the toleranced
    ''' supply against the slave's operating range. It colours both the text and the lblMinVpup and
    ''' lblMaxVpup labels red or green.
    ''' </summary>
    Private Sub CalculateMinMaxVpups()
        'MIN & MAX SUPPLY SPECIFICATIONS (Vpup Min & Vpup Max)
        txtResults.Text = Nothing

        ' SelectionColor applies to the text appended after it, so the colour is set before each
        ' append.
        txtResults.SelectionColor = Color.Black
        txtResults.AppendText("HOST PARAMETERS:" & vbCrLf)
        txtResults.AppendText("VOL: " & HostVOL.ToString("F2") & "V" & vbCrLf)
        txtResults.AppendText("IOL: " & HostIOL.ToString("F2") & "mA" & vbCrLf)
        txtResults.AppendText("Max VIL: " & HostVIL.ToString("F2") & "V" & vbCrLf)

        txtResults.AppendText(vbCrLf & "SLAVE PARAMETERS:" & vbCrLf)
        txtResults.AppendText("VOL: " & SlaveVOL.ToString("F2") & "V" & vbCrLf)
        txtResults.AppendText("IOL: " & SlaveIOL.ToString("F2") & "mA" & vbCrLf)
        txtResults.AppendText("Max VIL: " & SlaveVIL.ToString("F2") & "V" & vbCrLf)
        txtResults.AppendText("Minimum Operating Voltage (Vpup Min): " & SlaveVpupMin.ToString("F2") & "V" & vbCrLf)
        txtResults.AppendText("Maximum Operating Voltage (Vpup Max): " & SlaveVpupMax.ToString("F2") & "V" & vbCrLf)
        txtResults.AppendText("Maximum Current Required (Imax): " & SlaveIMAX.ToString("F3") & "mA" & vbCrLf & vbCrLf)

        ' At the load defaults, 4.00 × (1 − 0.05) gives 3.800 V and 4.00 × (1 + 0.05) gives 4.200
        ' V. Against 2.80 V and 5.25 V, both checks below pass.
        SystemMinVpup = SystemVpup * (1 - (SystemVpupTolerance / 100))
        SystemMaxVpup = SystemVpup * (1 + (SystemVpupTolerance / 100))

        txtResults.AppendText("SYSTEM PARAMETERS:" & vbCrLf)
        txtResults.AppendText("Supply Tolerance: +/-" & SystemVpupTolerance & "%" & vbCrLf)
        lblMinVpup.Text = SystemMinVpup.ToString("F3") & "V"
        lblMaxVpup.Text = SystemMaxVpup.ToString("F3") & "V"
        'Determine if there is an error with Vpup Min
        If SystemMinVpup < SlaveVpupMin Then
            ' The label text was set just above, so the violation message is appended to the
            ' voltage.
            lblMinVpup.ForeColor = Color.Red
            lblMinVpup.Text = lblMinVpup.Text & " Violation - Does not meet slave device's minimum Vpup voltage."
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Min: " & SystemMinVpup.ToString("F3") & "V - PROBLEM" & vbCrLf)
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Min Error: The current system's Vpup is below the slave device's minimum Vpup voltage." & vbCrLf)
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Min Corrective Action: Raise the system's supply level above " & SlaveVpupMin.ToString("F2") & "V." & vbCrLf)
            ' Resetting to black means any later appends, including CalculateRpupMin's heading, do
            ' not inherit red.
            txtResults.SelectionColor = Color.Black
        Else
            lblMinVpup.ForeColor = Color.Green
            txtResults.SelectionColor = Color.Green
            txtResults.AppendText("Vpup Min: " & SystemMinVpup.ToString("F3") & "V - O.K." & vbCrLf)
            txtResults.SelectionColor = Color.Black
        End If
        'Determine if there is an error with Vpup Max
        If SystemMaxVpup > SlaveVpupMax Then
            lblMaxVpup.ForeColor = Color.Red
            lblMaxVpup.Text = lblMaxVpup.Text & " Violation"
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Max: " & SystemMaxVpup.ToString("F3") & "V - PROBLEM" & vbCrLf)
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Max Error: The current system's Vpup is above the slave device's maximum Vpup voltage." & vbCrLf)
            txtResults.SelectionColor = Color.Red
            txtResults.AppendText("Vpup Max Corrective Action: Lower the system's supply level below " & SlaveVpupMax.ToString("F2") & "V." & vbCrLf)
            txtResults.SelectionColor = Color.Black
        Else
            lblMaxVpup.ForeColor = Color.Green
            txtResults.SelectionColor = Color.Green
            txtResults.AppendText("Vpup Max: " & SystemMaxVpup.ToString("F3") & "V - O.K." & vbCrLf)
            ' The colour is left black here as well, for the same reason.
            txtResults.SelectionColor = Color.Black
        End If
    End Sub
   
    ''' <summary>
    ''' Appends the resistor range only when both supply checks in CalculateMinMaxVpups passed,
    ''' which is the same pair of conditions. Otherwise it adds nothing and leaves RpupMin, RpupMax
    ''' and MaxDeliverableCurrent at their previous values.
    ''' </summary>
    Private Sub CalculateRpupMin()
        'Calculate Rpup values (if Vpup specifications are O.K.)
        If SystemMinVpup >= SlaveVpupMin And SystemMaxVpup <= SlaveVpupMax Then
            ' Converts milliamps to amps so that volts divided by amps gives ohms.
            Dim HostIOLAmps As Double = HostIOL * 0.001
            Dim SlaveIOLAmps As Double = SlaveIOL * 0.001
            ' Each driver is modelled as the resistance that drops its VOL at its IOL.
            Dim HostIOLresistor As Double = HostVOL / HostIOLAmps 'Min host resistor to meet driver's current requirements
            Dim SlaveIOLresistor As Double = SlaveVOL / SlaveIOLAmps
            Dim Rpup1 As Double
            
            Dim Rpup2 As Double
            ' Worked example at the load defaults: HostIOLresistor = 0.6 / 0.0085 = 70.59 and
            ' SlaveIOLresistor = 0.4 / 0.004 = 100. That gives HostVILcurrent = 0.5 / 70.59 =
            ' 0.00708 and SlaveVILcurrent = 0.8 / 100 = 0.008.
            Dim HostVILcurrent As Double = SlaveVIL / HostIOLresistor  'Current the host sinks with the bus at the slave's VIL
            Dim SlaveVILcurrent As Double = HostVIL / SlaveIOLresistor
            ' At the defaults this is (3.80 − 0.5) / 0.00708, about 466 ohms.
            Rpup1 = (SystemMinVpup - SlaveVIL) / HostVILcurrent          'Min Rpup that will meet Host VIL requiremnt
            ' At the defaults this is (3.80 − 0.8) / 0.008 = 375 ohms.
            Rpup2 = (SystemMinVpup - HostVIL) / SlaveVILcurrent         'Min Rpup that will meet Slave VIL requirement
            ' Both limits must hold, so the larger one becomes RpupMin; here that is 466.
            If Rpup1 > Rpup2 Then
                RpupMin = Rpup1
            Else
                RpupMin = Rpup2
            End If

            ' The slider minimums keep both currents positive, so RpupMin is positive only when
            ' SystemMinVpup exceeds at least one VIL. Otherwise nothing about the resistor is
            ' printed.
            If RpupMin > 0 Then
                txtResults.AppendText(vbCrLf & "PULLUP RESISTOR (Rpup)" & vbCrLf)
                txtResults.AppendText("Rpup Min: " & RpupMin.ToString("F0") & " Ohms" & vbCrLf)
                txtResults.AppendText("Rpup Min. Notes: A smaller Rpup will violate the VIL level of either the host or the slave device." & vbCrLf)
                ' This is the current Rpup can supply while the slave still sees at least its
                ' minimum operating voltage. At the defaults, (3.80 − 2.80) / 466 × 1000 gives
                ' about 2.146 mA.
                MaxDeliverableCurrent = ((SystemMinVpup - SlaveVpupMin) / RpupMin) * 1000  'Max Deliverable Current (in mA)
                ' Both sides are in milliamps. If the two are equal, the problem branch is taken.
                If MaxDeliverableCurrent > SlaveIMAX Then 'If Max Deliverable Current is above slave's Imax then pullup will work. If below, it won't
                    txtResults.SelectionColor = Color.Green
                    txtResults.AppendText("Rpup Min. Deliverable Current: " & MaxDeliverableCurrent.ToString("F3") & "mA" & vbCrLf & vbCrLf)
                    ' This is the largest resistor that still passes SlaveIMAX while keeping the
                    ' slave at its minimum voltage. At the defaults, 1.00 / 0.0008 gives 1250
                    ' ohms, which lands in the O.K. branch.
                    RpupMax = (SystemMinVpup - SlaveVpupMin) / (SlaveIMAX * 0.001)
                    If RpupMax < RpupMin Then
                        txtResults.SelectionColor = Color.Red
                        txtResults.AppendText("Rpup Max: " & RpupMax.ToString("F0") & " Ohms - PROBLEM" & vbCrLf)
                        txtResults.SelectionColor = Color.Red
                        txtResults.AppendText("Rpup Max Corrective Action: Increase System Voltage (Vpup) or select a slave device with lower current requirements (Imax)." & vbCrLf)
                    ElseIf RpupMax > 2200 Then
                        txtResults.SelectionColor = Color.Red
                        txtResults.AppendText("Rpup Max: " & RpupMax.ToString("F0") & " Ohms" & vbCrLf)
                        txtResults.SelectionColor = Color.Red
                        txtResults.AppendText("Rpup Max Note: Rpup values above 2.2k Ohms may adversely affect timing." & vbCrLf)
                        txtResults.SelectionColor = Color.Red
                        txtResults.AppendText("Rpup Max Corrective Action: Select an Rpup value less than 2.2k Ohms or adjust system voltage (Vpup).")
                    Else
                        txtResults.SelectionColor = Color.Green
                        txtResults.AppendText("Rpup Max: " & RpupMax.ToString("F0") & " Ohms - O.K." & vbCrLf)
                        txtResults.SelectionColor = Color.Green
                        txtResults.AppendText("Rpup Max Notes: This is the largest Rpup that will deliver the slave's current requirements (Imax) of " & SlaveIMAX.ToString("F3") & "mA at the worst case Vpup of " & SystemMinVpup.ToString("F3") & "V." & vbCrLf)
                    End If
                Else
                    ' Even the smallest allowed Rpup cannot deliver Imax here, so no RpupMax is
                    ' computed or shown.
                    txtResults.SelectionColor = Color.Red
                    txtResults.AppendText("Max Deliverable Current: " & MaxDeliverableCurrent.ToString("F3") & "mA - PROBLEM" & vbCrLf)
                    txtResults.SelectionColor = Color.Red
                    txtResults.AppendText("Max Deliverable Error: This pullup value will not be able to supply the required current (Imax) and maintain a voltage above the slave's Vpup min of " & SlaveVpupMin.ToString("F2") & "V." & vbCrLf)
                    txtResults.SelectionColor = Color.Red
                    txtResults.AppendText("Current Corrective Action: Increase System Voltage (Vpup) or use a strong pullup (FET to bypass Rpup). An alterantive would be to select a slave device with lower current requirements (Imax)." & vbCrLf & vbCrLf)
                End If
            End If
        End If
    End Sub

    Private Sub txtResults_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtResults.KeyDown
        ' Every key is swallowed, so the user cannot edit the generated report.
        e.SuppressKeyPress = True
    End Sub

    Private Sub txtResults_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtResults.MouseDown
        ' Only a right-click copies; other mouse buttons behave as usual.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Clipboard.Clear()
            ' The box is cleared first and then given the whole report as plain text, so the
            ' colours are not copied.
            Clipboard.SetText(txtResults.Text)
            MsgBox("All text copied to clipboard.", MsgBoxStyle.Information, "Copy to Clipboard")
        End If
    End Sub

End Class
