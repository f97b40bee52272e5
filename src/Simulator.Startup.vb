' Sets the simulator form up at load and tears it down on exit. Load builds the configuration
' object first, then initialize seeds every sensor input, pushes the values to plungerController,
' sets the valve and alarm indicators and starts a 250 ms update timer; only after that are
' command line options read, which can start the Modbus server or open its trace window.
' reinitialize repeats the seeding with nonzero pressure defaults but leaves menus, timer and
' options alone. Both the Exit menu and the form's Disposed event end in CloseApplication, which
' disposes the controller and exits.
Imports PlungerController

Partial Public Class Simulator
    Inherits System.Windows.Forms.Form

    Private Sub initialize()
        ' Must come first: Simulator_Load reads BuildConfig right after initialize returns.
        BuildConfig = New BuildConfigData(Me)
        SaveToolStripMenuItem.Enabled = False

        'Make Test Automation  dissapear
        ToolsToolStripMenuItem.DropDownItems.Remove(TestAutomationToolStripMenuItem)

        sasquatchVelocityCode.Visible = False   'Takes away the display of the code
        sasquatchVelocityCode.Value = 6

        Setup_Product_Series()

        updateModel()
        solarVoltageValue.Value = 7
        ' The slider holds hundredths of a volt, so 7 becomes 700, and that scaled integer, not
        ' the numeric box value, is what the controller receives.
        solarVoltageSlider.Value = CInt(solarVoltageValue.Value * 100)
        ' Each sensor follows the same order: set the numeric box, derive the slider from it, then
        ' send the slider value to the controller.
        plungerController.SetSensorVal(Controller.Sensor.solar, solarVoltageSlider.Value)

        batteryVoltageValue.Value = 6
        batteryVoltageSlider.Value = CInt(batteryVoltageValue.Value * 100)
        plungerController.SetSensorVal(Controller.Sensor.battery, batteryVoltageSlider.Value)

        linePressureValue.Value = 0
        ' Pressure sliders hold tenths, so a value of 50 would become 500; here 0 stays 0.
        linePressureSlider.Value = CInt(linePressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.linePressure, linePressureSlider.Value)
        ' Passes whatever Checked state the status control has at this point, before its text and
        ' colour are set below.
        plungerController.SetAnalogDiscreteState(Controller.Sensor.linePressure, linePressureStatus.Checked)

        tubingPressureValue.Value = 0
        tubingPressureSlider.Value = CInt(tubingPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.tubingPressure, tubingPressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.tubingPressure, tubingPressureStatus.Checked)

        sasquatchVelocityValue.Value = 0
        ' Velocity is not scaled: the slider and the controller take the same integer as the
        ' numeric box.
        sasquatchVelocitySlider.Value = CInt(sasquatchVelocityValue.Value)
        plungerController.SetSasquatchVelocity(CInt(sasquatchVelocityValue.Value))

        casingPressureValue.Value = 0
        casingPressureSlider.Value = CInt(casingPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.casingPressure, casingPressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.casingPressure, casingPressureStatus.Checked)

        diffPressureValue.Value = 0
        diffPressureSlider.Value = CInt(diffPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.diffPressure, diffPressureSlider.Value)
        ' The differential pressure's discrete state comes from flowDPStatus, not from a control
        ' named after diffPressure.
        plungerController.SetAnalogDiscreteState(Controller.Sensor.diffPressure, flowDPStatus.Checked)

        valveAStatus.BackColor = Color.Red
        valveAStatus.Text = "Closed"
        valveBStatus.BackColor = Color.Red
        valveBStatus.Text = "Closed"
        valveCStatus.BackColor = Color.Red
        valveCStatus.Text = "Closed"
        linePressureStatus.Text = "Reset"
        linePressureStatus.BackColor = Color.Lime
        casingPressureStatus.Text = "Reset"
        casingPressureStatus.BackColor = Color.Lime
        flowDPStatus.Text = "Reset"
        flowDPStatus.BackColor = Color.Lime

        ' 250 ms gives four timer ticks a second; the timer starts before command line options are
        ' handled.
        ControllerUpdateTimer.Interval = 250
        ControllerUpdateTimer.Start()
        ' Cleared before HandleCommandLineOptions, which may start the Modbus server.
        ModbusServerToolStripStatusLabel.Text = ""

        HandleCommandLineOptions()

        ' Lets the form see key events before the focused control does.
        Me.KeyPreview = True

    End Sub


    Public Sub Simulator_Shown() Handles Me.Shown
        ' Done in Shown rather than Load because a control cannot take focus until the form is
        ' visible.
        Keypad.Focus()
    End Sub

    Public Sub HandleCommandLineOptions()

        'Parse the command line...
        _parsedOptions = ParseCommandLine.ParseDefaultArgs(Nothing)


        'Set the server port...
        Dim portIsValid As Boolean = True
        Try
            ' A missing key (the dictionary indexer throws) keeps the port's previous value, which
            ' is 6300 on first startup. A value that is not a number is reported instead.
            ModbusServerPort = CInt(_parsedOptions("ModbusServerPort"))
        Catch ex As Exception
            ' Distinguishes a bad value from a missing key: only a present but unparsable port
            ' blocks the server start below.
            If _parsedOptions.ContainsKey("ModbusServerPort") Then
                portIsValid = False
                MsgBox("Invalid --ModbusServerPort: " + _parsedOptions("ModbusServerPort"))
            End If
        End Try

        'Handle a request for help
        If (_parsedOptions.ContainsKey("help")) Then

            ' Help only shows a message; the remaining options are still processed afterwards.
            Dim builder = New System.Text.StringBuilder()

            builder.AppendLine("Command line options:")
            builder.AppendLine("")
            builder.AppendLine("--ModbusServerStart <True/False> :")
            builder.AppendLine("       Start the modbus server (default: False)")
            builder.AppendLine("")
            builder.AppendLine("--ModbusServerPort <PORT> :")
            builder.AppendLine("       Sets the TCP listen port for the modbus server")
            builder.AppendLine("")
            builder.AppendLine("--ModbusTrace <True/False> :")
            builder.AppendLine("       Open the modbus server trace window")
            builder.AppendLine("")

            MsgBox(builder.ToString())

        End If

        'Start the server...
        If portIsValid AndAlso ((_parsedOptions.ContainsKey("ModbusServerStart")) AndAlso (_parsedOptions("ModbusServerStart") = "True")) Then
            ' If no port was given, this passes the field's current value, 6300 on first startup.
            StartStopModbusServer(ModbusServerPort)
        End If


        'Open the modbus trace window...
        If ((_parsedOptions.ContainsKey("ModbusTrace")) AndAlso (_parsedOptions("ModbusTrace") = "True")) Then
            ' Unlike the server start, this does not depend on the port being valid.
            modbusTraceWindow = ModbusTraceWindowClass.Open(Me)
        End If


    End Sub

    ''' <summary>
    ''' Same sequence as initialize, but pressures start at 50 and differential pressure at 5
    ''' (slider 50), so the controller sees a nonzero well state; the timer, menus and command line
    ''' are not touched.
    ''' </summary>
    Private Sub reinitialize()
        solarVoltageValue.Value = 7
        solarVoltageSlider.Value = CInt(solarVoltageValue.Value * 100)
        plungerController.SetSensorVal(Controller.Sensor.solar, solarVoltageSlider.Value)

        batteryVoltageValue.Value = 6
        batteryVoltageSlider.Value = CInt(batteryVoltageValue.Value * 100)
        plungerController.SetSensorVal(Controller.Sensor.battery, batteryVoltageSlider.Value)

        linePressureValue.Value = 50
        linePressureSlider.Value = CInt(linePressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.linePressure, linePressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.linePressure, linePressureStatus.Checked)

        tubingPressureValue.Value = 50
        tubingPressureSlider.Value = CInt(tubingPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.tubingPressure, tubingPressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.tubingPressure, tubingPressureStatus.Checked)

        sasquatchVelocityValue.Value = 0
        sasquatchVelocitySlider.Value = CInt(sasquatchVelocityValue.Value)
        plungerController.SetSasquatchVelocity(CInt(sasquatchVelocityValue.Value))

        casingPressureValue.Value = 50
        casingPressureSlider.Value = CInt(casingPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.casingPressure, casingPressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.casingPressure, casingPressureStatus.Checked)

        diffPressureValue.Value = 5
        diffPressureSlider.Value = CInt(diffPressureValue.Value * 10)
        plungerController.SetSensorVal(Controller.Sensor.diffPressure, diffPressureSlider.Value)
        plungerController.SetAnalogDiscreteState(Controller.Sensor.diffPressure, flowDPStatus.Checked)

        valveAStatus.BackColor = Color.Red
        valveAStatus.Text = "Closed"
        valveBStatus.BackColor = Color.Red
        valveBStatus.Text = "Closed"
        valveCStatus.BackColor = Color.Red
        valveCStatus.Text = "Closed"
        linePressureStatus.Text = "Reset"
        linePressureStatus.BackColor = Color.Lime
        casingPressureStatus.Text = "Reset"
        casingPressureStatus.BackColor = Color.Lime
        flowDPStatus.Text = "Reset"
        flowDPStatus.BackColor = Color.Lime

    End Sub

    Private Sub Simulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Catches any error and displays notification
        Try
            ' An empty name marks that no file is loaded yet.
            currentFile = ""

            ' Any exception from initialize jumps to the catch, so the menu adjustments below are
            ' skipped and only a generic message is shown.
            initialize()

            'Following code hides buttons in the view menu
            ' This assumes that the background "names" exists in both configuration directories
            If BuildConfig.KeypadBackgroundCR Is Nothing Then ViewToolStripMenuItem.DropDownItems.Remove(ALiEn2CRToolStripMenuItem)

            ' Removed in every configuration, unlike the conditional removal above.
            ViewToolStripMenuItem.DropDownItems.Remove(ModbusOptionToolStripMenuItem)

            ' Hides the two guide menu items only when the configuration name is exactly
            ' Interpreter.
            If BuildConfig.ConfigName = "Interpreter" Then
                ModbusCommunicationsUsersGuidepdfToolStripMenuItem.Visible = False
                QuickInstallGuidepdfToolStripMenuItem.Visible = False
            End If

        Catch ex As Exception
            MsgBox("Error On Startup")
        End Try
    End Sub

    ''' <summary>
    ''' Reached from both the Exit menu and the form's Disposed event.
    ''' </summary>
    Private Sub CloseApplication()
        'Dispose of the controller; called on form disposed, if form was disposed then the 
        'controller would have been uninitialized
        plungerController.Dispose()
        ' Closes all forms of the application, not only this one.
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub Simulator_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Disposal of the form also shuts down the controller and the application.
        CloseApplication()
    End Sub

    Private Sub About_Click(sender As Object, e As EventArgs) Handles About.Click
        Dim aboutBox = New AboutBox()
        ' The about box gets the live controller instance before it becomes visible; it is shown
        ' non-modally.
        aboutBox.pc = plungerController
        aboutBox.Visible = True
    End Sub

    Private Sub ExitSim_Click(sender As System.Object, e As System.EventArgs) Handles ExitSim.Click
        CloseApplication()
    End Sub

    Private Sub Website_Click(sender As System.Object, e As System.EventArgs) Handles Website.Click
        ' Opens the configured website address with the system's default handler.
        System.Diagnostics.Process.Start(BuildConfig.Website)
    End Sub

End Class
