' Mirrors a simulated plunger controller onto this form and feeds user input back into it. On each
' tick a timer pulls the display text, the underline mask, valve and power states, display units
' and sensor ranges from the controller, then rewrites the labels and slider limits. On-screen
' keypad buttons and physical keyboard keys both go through KeypPress and KeyRelease, which
' forward to the controller and use a five-second timer to force a release if no key-up arrives.
' Each simulated sensor has a slider paired with a numeric box that update each other, and only
' the slider handler pushes the raw value to the controller.
Imports PlungerController
Imports PlungerController.Controller
Partial Public Class Simulator
    Inherits System.Windows.Forms.Form

#Region "Timer used to update display and other stuff"

    ''' <summary>
    ''' Polls the controller on every tick and rebuilds all indicators and slider limits from
    ''' scratch. Nothing is cached, so a change of units or device range in the controller shows up
    ''' on the next tick without any extra notification.
    ''' </summary>
    Private Sub ControllerUpdateTimer_Tick(sender As Object, e As EventArgs) Handles ControllerUpdateTimer.Tick

        Dim ln As String

        ' The display string must hold at least 32 characters: characters 0-15 form the first row
        ' and 16-31 the second. A shorter string makes Substring throw.
        ln = plungerController.GetDisplay()
        DisplayLine1.Text = ln.Substring(0, 16)
        DisplayLine2.Text = ln.Substring(16, 16)

        ' The underline mask uses the same 32-character, two-row layout as the display text, so
        ' each mask position lines up with the character above it.
        ln = plungerController.GetDisplayUnderline()
        DisplayLine1Underline.Text = ln.Substring(0, 16)
        DisplayLine2Underline.Text = ln.Substring(16, 16)
        ' Mono keeps an empty label's window out of the z-order until it has text, so the underline
        ' labels would cover the text labels unless these are brought to the front again.
        DisplayLine1.BringToFront()
        DisplayLine2.BringToFront()

        ' A True status means the valve is open (green "Open"). The same test is repeated below
        ' for valves B and C.
        If plungerController.GetValveStatus(Valve.A) Then
            valveAStatus.BackColor = Color.Lime
            valveAStatus.Text = "Open"
        Else
            valveAStatus.BackColor = Color.Red
            valveAStatus.Text = "Closed"
        End If

        If plungerController.GetValveStatus(Valve.B) Then
            valveBStatus.BackColor = Color.Lime
            valveBStatus.Text = "Open"
        Else
            valveBStatus.BackColor = Color.Red
            valveBStatus.Text = "Closed"
        End If

        If plungerController.GetValveStatus(Valve.C) Then
            valveCStatus.BackColor = Color.Lime
            valveCStatus.Text = "Open"
        Else
            valveCStatus.BackColor = Color.Red
            valveCStatus.Text = "Closed"
        End If

        If plungerController.GetInputPowerStatus(Switch.PAS_Power) Then
            PASPower.BackColor = Color.Lime
            PASPower.Text = "On"
        Else
            PASPower.BackColor = Color.Red
            PASPower.Text = "Off"
        End If

        ' LP power shows On if the controller drives the LP output or the LP input switch reports
        ' power. Either source alone is enough.
        If plungerController.GetOutputStatus(DigitalOut.LP_Power) Or plungerController.GetInputPowerStatus(Controller.Switch.LP_Power) Then
            LPPower.BackColor = Color.Lime
            LPPower.Text = "On"
        Else
            LPPower.BackColor = Color.Red
            LPPower.Text = "Off"
        End If

        ' CP power shows On if the CP output is driven or either the high or the low CP input
        ' switch reports power.
        If plungerController.GetOutputStatus(DigitalOut.CP_Power) Or plungerController.GetInputPowerStatus(Controller.Switch.CP_Power_High) Or plungerController.GetInputPowerStatus(Controller.Switch.CP_Power_Low) Then
            CPPower.BackColor = Color.Lime
            CPPower.Text = "On"
        Else
            CPPower.BackColor = Color.Red
            CPPower.Text = "Off"
        End If

        ' GetDisplayUnits returning True selects metric suffixes, otherwise imperial ones. The
        ' imperial differential suffix is a space followed by a single double-quote character (the
        ' inch mark).
        Dim UOM, PressureUOM, DiffPressureUOM As String
        Dim minimum As Integer = 0
        Dim range As Integer
        If plungerController.GetDisplayUnits() Then
            PressureUOM = " kPA"
            DiffPressureUOM = " mbar"
            UOM = " m/min"
        Else
            PressureUOM = " psi"
            DiffPressureUOM = " """
            UOM = " ft/min"
        End If

        ' The device range is in tenths of the displayed unit. The slider works in raw tenths and
        ' the numeric box in whole units. Example: range 10000 gives a max label of "1000 psi", a
        ' slider maximum of 10000, a box maximum of 1000, a LargeChange of 500, a SmallChange of
        ' 100 and a tick every 1000.
        range = plungerController.GetDeviceRange(Controller.Sensor.Line_Pressure)
        linePressureMaxLabel.Text = (range / 10).ToString + PressureUOM
        linePressureMinLabel.Text = "0" + PressureUOM
        linePressureSlider.Maximum = range
        linePressureValue.Maximum = range / 10
        ' minimum is 0 here, so every slider starts at zero.
        linePressureSlider.Minimum = minimum
        ' range/20 is a Double assigned to an Integer property, so VB rounds it. A range of 1050
        ' gives 52.5, which rounds to even and becomes 52.
        linePressureSlider.LargeChange = range / 20
        linePressureSlider.SmallChange = range / 100
        linePressureSlider.TickFrequency = range / 10

        ' The casing pressure slider follows the same tenths scaling as line pressure.
        range = plungerController.GetDeviceRange(Controller.Sensor.Casing_Pressure)
        casingPressureMaxLabel.Text = (range / 10).ToString + PressureUOM
        casingPressureMinLabel.Text = "0" + PressureUOM
        casingPressureSlider.Maximum = range
        casingPressureValue.Maximum = range / 10
        casingPressureSlider.Minimum = minimum
        casingPressureSlider.LargeChange = range / 20
        casingPressureSlider.SmallChange = range / 100
        casingPressureSlider.TickFrequency = range / 10

        ' The differential pressure slider uses the same tenths scaling but takes the differential
        ' unit suffix.
        range = plungerController.GetDeviceRange(Controller.Sensor.Differential_Pressure)
        diffPressureMaxLabel.Text = (range / 10).ToString + DiffPressureUOM
        diffPressureMinLabel.Text = "0" + DiffPressureUOM
        diffPressureSlider.Maximum = range
        diffPressureValue.Maximum = range / 10
        diffPressureSlider.Minimum = minimum
        diffPressureSlider.LargeChange = range / 20
        diffPressureSlider.SmallChange = range / 100
        diffPressureSlider.TickFrequency = range / 10

        ' The tubing pressure slider uses the same tenths scaling as line pressure.
        range = plungerController.GetDeviceRange(Controller.Sensor.Tubing_Pressure)
        tubingPressureMaxLabel.Text = (range / 10).ToString + PressureUOM
        tubingPressureMinLabel.Text = "0" + PressureUOM
        tubingPressureSlider.Maximum = range
        tubingPressureValue.Maximum = range / 10
        tubingPressureSlider.Minimum = minimum
        tubingPressureSlider.LargeChange = range / 20
        tubingPressureSlider.SmallChange = range / 100
        tubingPressureSlider.TickFrequency = range / 10

        ' Velocity has no tenths scaling, so the slider, the numeric box and the max label all use
        ' the raw range directly. minimum is reset here so the velocity bounds stay independent of
        ' the pressure blocks above.
        range = plungerController.GetSasquatchMaxVelocity()
        minimum = 0
        sasquatchVelocityMaxLabel.Text = range.ToString + UOM
        sasquatchVelocityMinLabel.Text = minimum.ToString + UOM
        sasquatchVelocitySlider.Maximum = range
        sasquatchVelocityValue.Maximum = range
        sasquatchVelocitySlider.Minimum = minimum
        sasquatchVelocitySlider.LargeChange = range / 20
        sasquatchVelocitySlider.SmallChange = range / 100
        sasquatchVelocitySlider.TickFrequency = range / 10

    End Sub

#End Region
#Region "Key press functions"
    ''' <summary>
    ''' Forwards a press to the controller and remembers the key so keyReleaseTimer can release it
    ''' later. Only one key is tracked: pressing a second key before releasing the first overwrites
    ''' LastKeyPress, so the timer would release only the latest key.
    ''' </summary>
    Private Sub KeypPress(ByVal keyId As PlungerController.Controller.Key)
        plungerController.KeyPress(keyId)
        LastKeyPress = keyId
        keyReleaseTimer.Interval = 5000
        keyReleaseTimer.Start()
    End Sub

    ''' <summary>
    ''' Stops the release timer whichever key is released, so any release cancels the pending forced
    ''' release of LastKeyPress.
    ''' </summary>
    Private Sub KeyRelease(ByVal keyId As PlungerController.Controller.Key)
        plungerController.KeyRelease(keyId)
        keyReleaseTimer.Stop()
    End Sub

    ''' <summary>
    ''' Fires five seconds after the last press if no release came, and releases the most recently
    ''' pressed key. KeyRelease stops the timer, so it fires once per press and does not repeat.
    ''' </summary>
    Private Sub keyReleaseTimer_Tick(sender As Object, e As EventArgs) Handles keyReleaseTimer.Tick
        KeyRelease(LastKeyPress)
    End Sub
#End Region
#Region "Sets up the forms look froms based on product series"

    ''' <summary>
    ''' All seven navigation and edit buttons are disabled first, then enabled per configuration
    ''' name. "Commander" gets the arrows, Select and Shortcut. "Stealth" gets Up, Down, Select and
    ''' Delete. Any other name leaves all seven disabled. The digit and function buttons are never
    ''' touched here.
    ''' </summary>
    Private Sub Setup_Product_Series()
        Button_Up.Enabled = False
        Button_Down.Enabled = False
        Button_Left.Enabled = False
        Button_Right.Enabled = False
        Button_Select.Enabled = False
        Button_Shortcut.Enabled = False
        Button_Delete.Enabled = False
        If BuildConfig.ConfigName = "Commander" Then
            Button_Up.Enabled = True
            Button_Down.Enabled = True
            Button_Left.Enabled = True
            Button_Right.Enabled = True
            Button_Select.Enabled = True
            Button_Shortcut.Enabled = True
        ElseIf BuildConfig.ConfigName = "Stealth" Then
            Button_Up.Enabled = True
            Button_Down.Enabled = True
            Button_Select.Enabled = True
            Button_Delete.Enabled = True
        End If
        ' In VB, comparing a String with <> Nothing treats Nothing as an empty string. So both a
        ' missing and an empty configuration text keep the designer's default.
        If BuildConfig.InstanceText <> Nothing Then
            Me.Text = BuildConfig.InstanceText
        End If
        If BuildConfig.MenuTextBasic <> Nothing Then
            ALiEn2ToolStripMenuItem.Text = BuildConfig.MenuTextBasic
        End If
        If BuildConfig.MenuTextFullyLoaded <> Nothing Then
            ALiEn2ExpertToolStripMenuItem.Text = BuildConfig.MenuTextFullyLoaded
        End If
        If BuildConfig.MenuTextCostReduced <> Nothing Then
            ALiEn2CRToolStripMenuItem.Text = BuildConfig.MenuTextCostReduced
        End If
        ' When NoIcon is set, the form's icon is cleared.
        If BuildConfig.NoIcon Then
            Icon = Nothing
        End If
    End Sub
#End Region

#Region "Click handlers for keys on keypad"

    ''' <summary>
    ''' Every keypad button follows this pattern: MouseDown presses its key and MouseUp releases it.
    ''' The controller therefore sees how long the button is held, not just a click.
    ''' </summary>
    Private Sub Button_Close_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Close.MouseDown
        KeypPress(Key.Close)
    End Sub
    Private Sub Button_Close_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_Close.MouseUp
        KeyRelease(Key.Close)
    End Sub

    Private Sub Button_Open_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.MouseDown
        KeypPress(Key.Open)
    End Sub
    Private Sub Button_Open_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.MouseUp
        KeyRelease(Key.Open)
    End Sub

    Private Sub Button_Timers_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Timers.MouseDown
        KeypPress(Key.Timers)
    End Sub
    Private Sub Button_Timers_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Timers.MouseUp
        KeyRelease(Key.Timers)
    End Sub

    Private Sub Button_History_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_History.MouseDown
        KeypPress(Key.History)
    End Sub
    Private Sub Button_History_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_History.MouseUp
        KeyRelease(Key.History)
    End Sub

    Private Sub Button_Install_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Install.MouseDown
        KeypPress(Key.Install)
    End Sub
    Private Sub Button_Install_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Install.MouseUp
        KeyRelease(Key.Install)
    End Sub

    Private Sub Button_0_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_0.MouseDown
        KeypPress(Key.Zero)
    End Sub
    Private Sub Button_0_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_0.MouseUp
        KeyRelease(Key.Zero)
    End Sub

    Private Sub Button_1_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_1.MouseDown
        KeypPress(Key.One)
    End Sub
    Private Sub Button_1_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_1.MouseUp
        KeyRelease(Key.One)
    End Sub

    Private Sub Button_2_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_2.MouseDown
        KeypPress(Key.Two)
    End Sub
    Private Sub Button_2_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_2.MouseUp
        KeyRelease(Key.Two)
    End Sub

    Private Sub Button_3_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_3.MouseDown
        KeypPress(Key.Three)
    End Sub
    Private Sub Button_3_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_3.MouseUp
        KeyRelease(Key.Three)
    End Sub

    Private Sub Button_4_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_4.MouseDown
        KeypPress(Key.Four)
    End Sub
    Private Sub Button_4_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_4.MouseUp
        KeyRelease(Key.Four)
    End Sub

    Private Sub Button_5_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_5.MouseDown
        KeypPress(Key.Five)
    End Sub
    Private Sub Button_5_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_5.MouseUp
        KeyRelease(Key.Five)
    End Sub

    Private Sub Button_6_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_6.MouseDown
        KeypPress(Key.Six)
    End Sub
    Private Sub Button_6_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_6.MouseUp
        KeyRelease(Key.Six)
    End Sub

    Private Sub Button_7_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_7.MouseDown
        KeypPress(Key.Seven)
    End Sub
    Private Sub Button_7_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_7.MouseUp
        KeyRelease(Key.Seven)
    End Sub

    Private Sub Button_8_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_8.MouseDown
        KeypPress(Key.Eight)
    End Sub
    Private Sub Button_8_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_8.MouseUp
        KeyRelease(Key.Eight)
    End Sub

    Private Sub Button_9_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_9.MouseDown
        KeypPress(Key.Nine)
    End Sub
    Private Sub Button_9_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_9.MouseUp
        KeyRelease(Key.Nine)
    End Sub

    Private Sub Button_Cancel_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.MouseDown
        KeypPress(Key.Cancel)
    End Sub
    Private Sub Button_Cancel_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.MouseUp
        KeyRelease(Key.Cancel)
    End Sub

    Private Sub Button_Up_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Up.MouseDown
        KeypPress(Key.Up)
    End Sub
    Private Sub Button_Up_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Up.MouseUp
        KeyRelease(Key.Up)
    End Sub

    Private Sub Button_Left_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Left.MouseDown
        KeypPress(Key.Left)
    End Sub
    Private Sub Button_Left_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Left.MouseUp
        KeyRelease(Key.Left)
    End Sub
    Private Sub Button_Right_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Right.MouseDown
        KeypPress(Key.Right)
    End Sub
    Private Sub Button_Right_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Right.MouseUp
        KeyRelease(Key.Right)
    End Sub

    Private Sub Button_Down_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Down.MouseDown
        KeypPress(Key.Down)
    End Sub
    Private Sub Button_Down_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Down.MouseUp
        KeyRelease(Key.Down)
    End Sub

    Private Sub Button_Select_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Select.MouseDown
        KeypPress(Key.Select)
    End Sub
    Private Sub Button_Select_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Select.MouseUp
        KeyRelease(Key.Select)
    End Sub

    Private Sub Button_Shortcut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Shortcut.MouseDown
        KeypPress(Key.Shortcut)
    End Sub
    Private Sub Button_Shortcut_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Shortcut.MouseUp
        KeyRelease(Key.Shortcut)
    End Sub
    Private Sub Button_Delete_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Delete.MouseDown
        KeypPress(Key.Delete)
    End Sub
    Private Sub Button_Delete_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Delete.MouseUp
        KeyRelease(Key.Delete)
    End Sub

#End Region
#Region "Keypad Events"

    ''' <summary>
    ''' Maps physical keys onto controller keys. Top-row and numpad digits map to the digits. Up,
    ''' Down, Enter and Right map to the digit keys 2, 8, 5 and 5, while Left, Backspace and Escape
    ''' map to Cancel. Letters and numpad operators map to the function keys. Unlisted keys are
    ''' ignored, and no keyboard key reaches Key.Up, Down, Left, Right, Select, Shortcut or Delete.
    ''' </summary>
    Public Sub Keypad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keypad.KeyDown
        Select Case e.KeyCode
            Case Keys.D0, Keys.NumPad0
                KeypPress(Key.Zero)
            Case Keys.D1, Keys.NumPad1
                KeypPress(Key.One)
            Case Keys.D2, Keys.NumPad2
                KeypPress(Key.Two)
            Case Keys.D3, Keys.NumPad3
                KeypPress(Key.Three)
            Case Keys.D4, Keys.NumPad4
                KeypPress(Key.Four)
            Case Keys.D5, Keys.NumPad5
                KeypPress(Key.Five)
            Case Keys.D6, Keys.NumPad6
                KeypPress(Key.Six)
            Case Keys.D7, Keys.NumPad7
                KeypPress(Key.Seven)
            Case Keys.D8, Keys.NumPad8
                KeypPress(Key.Eight)
            Case Keys.D9, Keys.NumPad9
                KeypPress(Key.Nine)

            ' The arrow keys are translated into digit keys rather than the controller's own Up
            ' and Down keys.
            Case Keys.Up
                KeypPress(Key.Two)
            Case Keys.Enter
                KeypPress(Key.Five)
            Case Keys.Down
                KeypPress(Key.Eight)
            Case Keys.Left, Keys.Back
                KeypPress(Key.Cancel)
            Case Keys.Escape
                KeypPress(Key.Cancel)
            Case Keys.Right
                KeypPress(Key.Five)

            Case Keys.O, Keys.Multiply
                KeypPress(Key.Open)
            Case Keys.S, Keys.Subtract
                KeypPress(Key.Timers)
            Case Keys.I, Keys.M
                KeypPress(Key.Install)
            Case Keys.C, Keys.Divide
                KeypPress(Key.Close)
            Case Keys.H, Keys.Add
                KeypPress(Key.History)

        End Select
    End Sub

    ''' <summary>
    ''' Must mirror the KeyDown mapping case by case so every press gets a matching release. A key
    ''' mapped differently here would be released only by the five-second timer, and possibly as the
    ''' wrong key if another press came in between.
    ''' </summary>
    Public Sub Keypad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keypad.KeyUp
        Select Case e.KeyCode
            Case Keys.D0, Keys.NumPad0
                KeyRelease(Key.Zero)
            Case Keys.D1, Keys.NumPad1
                KeyRelease(Key.One)
            Case Keys.D2, Keys.NumPad2
                KeyRelease(Key.Two)
            Case Keys.D3, Keys.NumPad3
                KeyRelease(Key.Three)
            Case Keys.D4, Keys.NumPad4
                KeyRelease(Key.Four)
            Case Keys.D5, Keys.NumPad5
                KeyRelease(Key.Five)
            Case Keys.D6, Keys.NumPad6
                KeyRelease(Key.Six)
            Case Keys.D7, Keys.NumPad7
                KeyRelease(Key.Seven)
            Case Keys.D8, Keys.NumPad8
                KeyRelease(Key.Eight)
            Case Keys.D9, Keys.NumPad9
                KeyRelease(Key.Nine)

            Case Keys.Up
                KeyRelease(Key.Two)
            Case Keys.Enter
                KeyRelease(Key.Five)
            Case Keys.Down
                KeyRelease(Key.Eight)
            Case Keys.Left, Keys.Back
                KeyRelease(Key.Cancel)
            Case Keys.Escape
                KeyRelease(Key.Cancel)
            Case Keys.Right
                KeyRelease(Key.Five)

            Case Keys.O, Keys.Multiply
                KeyRelease(Key.Open)
            Case Keys.S, Keys.Subtract
                KeyRelease(Key.Timers)
            Case Keys.I, Keys.M
                KeyRelease(Key.Install)
            Case Keys.C, Keys.Divide
                KeyRelease(Key.Close)
            Case Keys.H, Keys.Add
                KeyRelease(Key.History)

        End Select
    End Sub

    ''' <summary>
    ''' Clicking the keypad area gives Keypad focus, so its KeyDown and KeyUp handlers receive
    ''' keystrokes, and turns the form's KeyPreview on.
    ''' </summary>
    Public Sub KeypadPress(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Keypad.MouseClick
        Keypad.Select()
        KeyPreview = True
    End Sub

    ''' <summary>
    ''' Clicking the inputs group moves focus away from the keypad and turns KeyPreview off, so
    ''' typing goes to the input controls rather than being turned into keypad presses.
    ''' </summary>
    Public Sub InputsPress(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inputsGroup.MouseClick
        inputsGroup.Select()
        KeyPreview = False
    End Sub

#End Region
#Region "Line Pressure elements"

    ''' <summary>
    ''' The battery slider holds hundredths of a volt and the box shows volts. For example, slider
    ''' 1250 shows 12.5 in the box and sends 1250 to the controller. The box handler then sets the
    ''' slider back to 1250; since that value has not changed, the slider raises no further event
    ''' and the loop ends.
    ''' </summary>
    Private Sub batteryVoltageSlider_ValueChanged(sender As Object, e As EventArgs) Handles batteryVoltageSlider.ValueChanged
        batteryVoltageValue.Value = batteryVoltageSlider.Value / 100
        plungerController.SetSensorVal(Controller.Sensor.Battery, batteryVoltageSlider.Value)
    End Sub

    Private Sub batteryVoltageValue_ValueChanged(sender As Object, e As EventArgs) Handles batteryVoltageValue.ValueChanged
        ' Converts box volts back to slider hundredths. Convert.ToInt32 on a Decimal rounds halves
        ' to even, so 12.345 becomes 1234.5 and then 1234. The controller is updated only through
        ' the slider handler this assignment triggers.
        batteryVoltageSlider.Value = Convert.ToInt32(batteryVoltageValue.Value * 100)
    End Sub

    ''' <summary>
    ''' The solar slider uses the same hundredths scaling and round-trip as the battery slider.
    ''' </summary>
    Private Sub solarVoltageSlider_ValueChanged(sender As Object, e As EventArgs) Handles solarVoltageSlider.ValueChanged
        solarVoltageValue.Value = solarVoltageSlider.Value / 100
        plungerController.SetSensorVal(Controller.Sensor.Solar, solarVoltageSlider.Value)
    End Sub

    Private Sub solarVoltageValue_ValueChanged(sender As Object, e As EventArgs) Handles solarVoltageValue.ValueChanged
        solarVoltageSlider.Value = Convert.ToInt32(solarVoltageValue.Value * 100)
    End Sub

    ''' <summary>
    ''' Line pressure slider values are tenths. For example, slider 1234 shows 123.4 in the box and
    ''' sends the raw 1234 to the controller.
    ''' </summary>
    Private Sub linePressureSlider_ValueChanged(sender As Object, e As EventArgs) Handles linePressureSlider.ValueChanged
        linePressureValue.Value = linePressureSlider.Value / 10
        plungerController.SetSensorVal(Controller.Sensor.Line_Pressure, linePressureSlider.Value)
    End Sub

    Private Sub linePressureValue_ValueChanged(sender As Object, e As EventArgs) Handles linePressureValue.ValueChanged
        ' Scales the box back to tenths. The slider's ValueChanged then reports the new value to
        ' the controller.
        linePressureSlider.Value = Convert.ToInt32(linePressureValue.Value * 10)
    End Sub

    ''' <summary>
    ''' Sends the checkbox state to the controller as the sensor's discrete input, then restyles the
    ''' box: checked shows red "Tripped", unchecked shows green "Reset".
    ''' </summary>
    Private Sub linePressureStatus_CheckedChanged(sender As Object, e As EventArgs) Handles linePressureStatus.CheckedChanged
        plungerController.SetAnalogDiscreteState(Controller.Sensor.Line_Pressure, linePressureStatus.Checked)
        If linePressureStatus.Checked Then
            linePressureStatus.Text = "Tripped"
            linePressureStatus.BackColor = Color.Red
        Else
            linePressureStatus.Text = "Reset"
            linePressureStatus.BackColor = Color.Lime
        End If
    End Sub

#End Region
#Region "Sasquatch Velocity "

    ''' <summary>
    ''' Velocity has no scaling, so slider and box carry the same number. The controller is updated
    ''' from the box value just after it is set.
    ''' </summary>
    Private Sub sasquatchVelocitySlider_ValueChanged(sender As Object, e As EventArgs) Handles sasquatchVelocitySlider.ValueChanged
        sasquatchVelocityValue.Value = sasquatchVelocitySlider.Value
        plungerController.SetSasquatchVelocity(Convert.ToInt32(sasquatchVelocityValue.Value))
    End Sub

    Private Sub sasquatchVelocityValue_ValueChanged(sender As Object, e As EventArgs) Handles sasquatchVelocityValue.ValueChanged
        sasquatchVelocitySlider.Value = Convert.ToInt32(sasquatchVelocityValue.Value)
    End Sub

    ''' <summary>
    ''' Restricts the code to 0-8 or 20-23 by jumping the gap. Stepping up from 8 to 9 goes to 20,
    ''' stepping down from 20 to 19 goes to 8, a typed value from 10 to 18 becomes 8, and anything
    ''' above 23 becomes 23. Setting Value here re-raises this handler. For example, 9 becomes 20,
    ''' the nested call sends 20, and the outer call then sends 20 again.
    ''' </summary>
    Private Sub sasquatchVelocityCode_ValueChanged(sender As Object, e As EventArgs) Handles sasquatchVelocityCode.ValueChanged
        If sasquatchVelocityCode.Value = 9 Then
            sasquatchVelocityCode.Value = 20
        ElseIf sasquatchVelocityCode.Value = 19 Then
            sasquatchVelocityCode.Value = 8
        ElseIf sasquatchVelocityCode.Value > 9 And sasquatchVelocityCode.Value < 19 Then
            sasquatchVelocityCode.Value = 8
        ElseIf sasquatchVelocityCode.Value > 23 Then
            sasquatchVelocityCode.Value = 23
        End If

        plungerController.SetSasquatchVelocityCode(Convert.ToInt32(sasquatchVelocityCode.Value))
    End Sub

#End Region
#Region "TubingPressure elements"

    ''' <summary>
    ''' Tubing pressure uses tenths like line pressure. The slider sends the raw value to the
    ''' controller and the box shows it divided by 10.
    ''' </summary>
    Private Sub tubingPressureSlider_ValueChanged(sender As Object, e As EventArgs) Handles tubingPressureSlider.ValueChanged
        tubingPressureValue.Value = tubingPressureSlider.Value / 10
        plungerController.SetSensorVal(Controller.Sensor.Tubing_Pressure, tubingPressureSlider.Value)
    End Sub

    Private Sub tubingPressureValue_ValueChanged(sender As Object, e As EventArgs) Handles tubingPressureValue.ValueChanged
        tubingPressureSlider.Value = Convert.ToInt32(tubingPressureValue.Value * 10)
    End Sub

    ''' <summary>
    ''' Same tripped/reset handling as line pressure, applied to the tubing pressure discrete input.
    ''' </summary>
    Private Sub tubingPressureStatus_CheckedChanged(sender As Object, e As EventArgs) Handles tubingPressureStatus.CheckedChanged
        plungerController.SetAnalogDiscreteState(Controller.Sensor.Tubing_Pressure, tubingPressureStatus.Checked)
        If tubingPressureStatus.Checked Then
            tubingPressureStatus.Text = "Tripped"
            tubingPressureStatus.BackColor = Color.Red
        Else
            tubingPressureStatus.Text = "Reset"
            tubingPressureStatus.BackColor = Color.Lime
        End If
    End Sub

#End Region
#Region "CasingPressure elements"

    ''' <summary>
    ''' Casing pressure uses tenths like the other pressures, and only this slider handler reports
    ''' the value to the controller.
    ''' </summary>
    Private Sub casingPressureSlider_ValueChanged(sender As Object, e As EventArgs) Handles casingPressureSlider.ValueChanged
        casingPressureValue.Value = casingPressureSlider.Value / 10
        plungerController.SetSensorVal(Controller.Sensor.Casing_Pressure, casingPressureSlider.Value)
    End Sub

    Private Sub casingPressureValue_ValueChanged(sender As Object, e As EventArgs) Handles casingPressureValue.ValueChanged
        ' Scales the box value back to tenths. The resulting slider change is what reaches the
        ' controller.
        casingPressureSlider.Value = Convert.ToInt32(casingPressureValue.Value * 10)
    End Sub

#End Region


End Class
