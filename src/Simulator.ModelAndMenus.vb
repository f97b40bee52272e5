Imports System.IO
Imports PlungerController

Partial Public Class Simulator
    Inherits System.Windows.Forms.Form

    Private plungerController As New PlungerController.Controller
    Private ModbusServerStarted As Boolean = False
    Private ModbusServerPort As Integer = 6300

    'Events from MainDesigner view
    Private Sub casingPressureStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles casingPressureStatus.CheckedChanged
        ' Checked means tripped: the controller receives true, and the box turns red.
        plungerController.SetAnalogDiscreteState(Controller.Sensor.casingPressure, casingPressureStatus.Checked)
        If casingPressureStatus.Checked Then
            casingPressureStatus.Text = "Tripped"
            casingPressureStatus.BackColor = Color.Red
        Else
            casingPressureStatus.Text = "Reset"
            casingPressureStatus.BackColor = Color.Lime
        End If
    End Sub

    Private Sub diffPressureSlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diffPressureSlider.ValueChanged
        ' The slider holds tenths, so slider 125 shows 12.5. The controller is given the raw
        ' slider value, 125. Writing the box back into the slider below sets the same value, and
        ' TrackBar raises no event for an unchanged value, so the two handlers do not loop.
        diffPressureValue.Value = diffPressureSlider.Value / 10
        plungerController.SetSensorVal(Controller.Sensor.flowDP, diffPressureSlider.Value)
    End Sub

    Private Sub diffPressureValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles diffPressureValue.ValueChanged
        diffPressureSlider.Value = diffPressureValue.Value * 10
    End Sub

    Private Sub flowDPStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flowDPStatus.CheckedChanged
        plungerController.SetAnalogDiscreteState(Controller.Sensor.flowDP, flowDPStatus.Checked)
        If flowDPStatus.Checked Then
            flowDPStatus.Text = "Tripped"
            flowDPStatus.BackColor = Color.Red
        Else
            flowDPStatus.Text = "Reset"
            flowDPStatus.BackColor = Color.Lime
        End If
    End Sub

    Private Sub plungerArrivalStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plungerArrivalStatus.CheckedChanged
        ' This toggles rather than sets, so the controller's switch stays in step with the
        ' checkbox only while each change of Checked raises exactly one event, including changes
        ' made in code.
        plungerController.ToggleSwitchVal(Controller.Switch.plungerArrivalSwitch)
        If plungerArrivalStatus.Checked Then
            plungerArrivalStatus.Text = "Tripped"
            plungerArrivalStatus.BackColor = Color.Red
        Else
            plungerArrivalStatus.Text = "Reset"
            plungerArrivalStatus.BackColor = Color.Lime
        End If
    End Sub

    ''' <summary>
    ''' Geometry is put back to the 96 DPI design values on every call because scaleModel multiplies
    ''' whatever positions and sizes are current. Without this reset, each model change would
    ''' compound the scale.
    ''' </summary>
    Private Sub updateModel()
        ' Reset the panel to point orígin because autolayout.
        Keypad.Location = New Point(0, 22)
        Keypad.Size = New System.Drawing.Size(504, 504)

        ' Resize to wee buttons
        Dim buttonName As String
        Dim buttonGeometryMap = BuildConfig.ButtonGeometryMap
        Dim buttonPictureBoxMap = BuildConfig.ButtonPictureBoxMap
        ' Every key in the geometry map must also exist in the picture box map, or the lookup
        ' throws.
        For Each buttonName In BuildConfig.ButtonGeometryMap.Keys
            Dim newButtonGeometry = buttonGeometryMap(buttonName)
            ' Nothing here is an empty Size, so a map entry of 0 x 0 keeps the designer size. In
            ' the same way, a Location of (0, 0) below is treated as absent.
            If newButtonGeometry.Size <> Nothing Then
                buttonPictureBoxMap(buttonName).Size = buttonGeometryMap(buttonName).Size
            End If
            If newButtonGeometry.Location <> Nothing Then
                buttonPictureBoxMap(buttonName).Location = buttonGeometryMap(buttonName).Location
            End If
        Next

        DisplayLine1.Location = New Point(179, 65)
        DisplayLine1Underline.Location = New Point(179, 66)
        DisplayLine2.Location = New Point(179, 83)
        DisplayLine2Underline.Location = New Point(179, 84)


        ' Size the Panel for currently selected product.
        If ALiEn2ToolStripMenuItem.Checked Then
            model = Controller.Model.ALiEn2
            valvesGroup.Size = New System.Drawing.Size(166, 100)
            inputsGroup.Size = New System.Drawing.Size(166, 327)
            powerGroup.Size = New System.Drawing.Size(166, 73)
            Size = New System.Drawing.Size(698, 576)
            plungerController.SetProductFeature(Controller.Feature.Pit_Boss_II, False)
            Keypad.BackgroundImage = BuildConfig.KeypadBackgroundBasic
        ElseIf ALiEn2ExpertToolStripMenuItem.Checked Then
            model = Controller.Model.ALiEn2Expert
            ' This configuration has no tubing pressure input, so its controls are hidden and the
            ' velocity controls take over its column.
            If BuildConfig.ConfigName = "PIT Boss II" Then
                valvesGroup.Size = New System.Drawing.Size(390, 100)
                inputsGroup.Size = New System.Drawing.Size(390, 327)
                powerGroup.Size = New System.Drawing.Size(390, 73)
                Size = New System.Drawing.Size(913, 576)

                ' Adjust for Tubing Pressure removal
                Dim tubingPieces() As Control = {tubingPressureMaxLabel,
                                tubingPressureMinLabel,
                                tubingPressureSlider,
                                tubingPressureSliderTitle,
                                tubingPressureStatus,
                                tubingPressureStatusTitle,
                                tubingPressureValue}
                For count = 0 To tubingPieces.Length - 1 Step 1
                    tubingPieces(count).Visible = False
                Next

                Dim offset As Integer
                ' After the shift, the velocity slider sits at the tubing slider's X, so later
                ' calls compute an offset of 0 and do not move the controls again. For example,
                ' with the velocity slider at 300 and the tubing slider at 80, every velocity
                ' control moves 220 left.
                offset = sasquatchVelocitySlider.Location.X - tubingPressureSlider.Location.X
                Dim velocityPieces() As Control = {sasquatchVelocityCode,
                                sasquatchVelocityLabel,
                                sasquatchVelocityMaxLabel,
                                sasquatchVelocityMinLabel,
                                sasquatchVelocitySlider,
                                sasquatchVelocityValue}
                For Each piece As Control In velocityPieces
                    piece.Location = New Point(piece.Location.X - offset, piece.Location.Y)
                Next

            Else
                'Sasquatch
                valvesGroup.Size = New System.Drawing.Size(460, 100)
                inputsGroup.Size = New System.Drawing.Size(460, 327)
                powerGroup.Size = New System.Drawing.Size(460, 73)
                Size = New System.Drawing.Size(983, 576)
            End If
            Keypad.BackgroundImage = BuildConfig.KeypadBackgroundFullyLoaded
        Else
            model = Controller.Model.CR
            valvesGroup.Size = New System.Drawing.Size(86, 100)
            inputsGroup.Size = New System.Drawing.Size(166, 327)
            powerGroup.Size = New System.Drawing.Size(166, 73)
            Size = New System.Drawing.Size(698, 576)
            plungerController.SetProductFeature(Controller.Feature.Pit_Boss_II, False)
            ' Only the CR branch passes the Modbus menu option to the controller.
            plungerController.SetProductFeature(Controller.Feature.modbus, ModbusOptionToolStripMenuItem.Checked)
            Keypad.BackgroundImage = BuildConfig.KeypadBackgroundCR
        End If

        ' Must run after every size in this method is set, since it scales the current values
        ' rather than the design values.
        scaleModel()

        ' Update the core simulator with current model
        ' Do this AFTER the above to allow proper startup of the controller.
        plungerController.SetProductModel(model)
    End Sub

    Private Sub scaleModel()
        Dim scale, dpiHeight As Decimal
        dpiHeight = AutoScaleDimensions.Height
        ' A scale of 120/96 = 1.25 turns the 504 x 504 keypad into 630 x 630.
        If dpiHeight <> 96 Then
            scale = dpiHeight / 96
        Else
            scale = 1.0
        End If

        Keypad.Location = New Point(CInt(Keypad.Location.X * scale), CInt(Keypad.Location.Y * scale))
        Keypad.Size = New System.Drawing.Size(CInt(Keypad.Size.Width * scale), CInt(Keypad.Size.Height * scale))

        ' Resize to wee buttons
        Dim buttonName As String
        Dim buttonGeometryMap = BuildConfig.ButtonGeometryMap
        Dim buttonPictureBoxMap = BuildConfig.ButtonPictureBoxMap
        For Each buttonName In BuildConfig.ButtonGeometryMap.Keys
            Dim newButtonGeometry = buttonGeometryMap(buttonName)
            If newButtonGeometry.Size <> Nothing Then
                ' Button size is scaled from the picture box's current size, which updateModel has
                ' just set from the map.
                buttonPictureBoxMap(buttonName).Height = CInt(buttonPictureBoxMap(buttonName).Height * scale)
                buttonPictureBoxMap(buttonName).Width = CInt(buttonPictureBoxMap(buttonName).Width * scale)
            End If
            If newButtonGeometry.Location <> Nothing Then
                buttonPictureBoxMap(buttonName).Location = New Point(CInt(buttonPictureBoxMap(buttonName).Location.X * scale), CInt(buttonPictureBoxMap(buttonName).Location.Y * scale))
            End If
        Next

        DisplayLine1.Location = New Point(CInt(DisplayLine1.Location.X * scale), CInt(DisplayLine1.Location.Y * scale))
        DisplayLine1Underline.Location = New Point(CInt(DisplayLine1Underline.Location.X * scale), CInt(DisplayLine1Underline.Location.Y * scale))
        DisplayLine2.Location = New Point(CInt(DisplayLine2.Location.X * scale), CInt(DisplayLine2.Location.Y * scale))
        DisplayLine2Underline.Location = New Point(CInt(DisplayLine2Underline.Location.X * scale), CInt(DisplayLine2Underline.Location.Y * scale))

        valvesGroup.Size = New System.Drawing.Size(CInt(valvesGroup.Size.Width * scale), CInt(valvesGroup.Size.Height * scale))
        inputsGroup.Size = New System.Drawing.Size(CInt(inputsGroup.Size.Width * scale), CInt(inputsGroup.Size.Height * scale))
        powerGroup.Size = New System.Drawing.Size(CInt(powerGroup.Size.Width * scale), CInt(powerGroup.Size.Height * scale))
        ' CInt rounds halves to even, so 698 x 576 at 1.25 gives 872.5, which rounds to 872, and
        ' 720.
        Size = New System.Drawing.Size(CInt(Size.Width * scale), CInt(Size.Height * scale))
    End Sub

    Private Sub StartNewController()
        ' Ticks stop before the controller restarts.
        ControllerUpdateTimer.Stop()
        plungerController.Restart(True, False)
        initialize()
    End Sub

    Private Sub ModelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALiEn2ToolStripMenuItem.Click, ALiEn2ExpertToolStripMenuItem.Click, ALiEn2CRToolStripMenuItem.Click
        ' uncheck all but the selected one
        Dim modelItems = New Object() {ALiEn2ToolStripMenuItem, ALiEn2ExpertToolStripMenuItem, ALiEn2CRToolStripMenuItem}
        Dim displayTextColor As Color = Color.Cyan
        For Each item As Object In modelItems
            If item IsNot sender Then
                item.Checked = False
            End If
        Next
        ' The CR display uses black text; the other models use cyan.
        If sender Is ALiEn2CRToolStripMenuItem Then
            displayTextColor = Color.Black
        End If
        DisplayLine1.ForeColor = displayTextColor
        DisplayLine2.ForeColor = displayTextColor
        DisplayLine1Underline.ForeColor = displayTextColor
        DisplayLine2Underline.ForeColor = displayTextColor
        ' The clicked model is forced on whatever its prior state, so exactly one model item stays
        ' checked.
        sender.checked = True
        StartNewController()
    End Sub

    Private Sub ModbusOptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModbusOptionToolStripMenuItem.Click
        StartNewController()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Filter = "Contoso Settings Files (*.ets)|*.ets"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If Not (myStream Is Nothing) Then
                    ' The first byte of the file selects the model, and SetFlashMemory receives
                    ' the stream after that byte. ReadByte gives -1 at end of stream. Any value
                    ' other than 0, 1 or 2 leaves the menu checks unchanged, and updateModel then
                    ' takes the model from the current menu, not from this byte.
                    model = myStream.ReadByte()
                    plungerController.SetFlashMemory(myStream)
                    plungerController.Restart(False, False)
                    If 2 = model Then
                        ALiEn2CRToolStripMenuItem.Checked = True
                        ALiEn2ToolStripMenuItem.Checked = False
                        ALiEn2ExpertToolStripMenuItem.Checked = False
                    ElseIf 0 = model Then
                        ALiEn2CRToolStripMenuItem.Checked = False
                        ALiEn2ToolStripMenuItem.Checked = True
                        ALiEn2ExpertToolStripMenuItem.Checked = False
                    ElseIf 1 = model Then
                        ALiEn2CRToolStripMenuItem.Checked = False
                        ALiEn2ToolStripMenuItem.Checked = False
                        ALiEn2ExpertToolStripMenuItem.Checked = True
                    End If
                    ' The menu checks have to be set first, because updateModel reads the model
                    ' from them.
                    updateModel()
                    reinitialize()
                    ' The file name is kept and Save enabled only after a successful load. On any
                    ' exception they stay as they were.
                    currentFile = openFileDialog1.FileName
                    SaveToolStripMenuItem.Enabled = True
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' The stream is closed whether loading succeeded or failed.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.Filter = "Contoso Settings Files (*.ets)|*.ets"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True

        ' As with Open, the file name is kept and Save enabled only after a successful write.
        If saveFileDialog1.ShowDialog() = DialogResult.OK AndAlso SaveSettings(saveFileDialog1.FileName) Then
            currentFile = saveFileDialog1.FileName
            SaveToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveSettings(currentFile)
    End Sub

    ''' <summary>
    ''' Writes what Open reads: the model byte, then the controller's flash memory.
    ''' </summary>
    Private Function SaveSettings(ByVal fileName As String) As Boolean
        Try
            Using myStream As Stream = System.IO.File.Create(fileName)
                myStream.WriteByte(model)
                plungerController.GetFlashMemory(myStream)
            End Using
            Return True
        Catch Ex As Exception
            MessageBox.Show("Cannot write file to disk. Original error: " & Ex.Message)
            Return False
        End Try
    End Function

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        StartNewController()
    End Sub

    Private Sub InstructionLabelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstructionLabelToolStripMenuItem.Click
        Dim instr As New InstructionLabel()
        instr.pc = plungerController
        instr.Visible = True
    End Sub

    Private Function GetDocDir() As String
        If Debugger.IsAttached Then
            ' The path is relative to the working directory. Under the debugger that is the build
            ' output folder, four levels below the repository root.
            Return "..\..\..\..\doc\"
        Else
            Return "..\docs\"
        End If
    End Function

    Private Sub OpenDoc(ByVal filename As Object)
        Try
            System.Diagnostics.Process.Start(GetDocDir() + filename)
        Catch ex As Exception
            ' Any failure to start the document, including a missing file, ends here with the full
            ' path shown.
            MsgBox("Failed to open " + GetDocDir() + filename)
        End Try
    End Sub

    Private Sub InstallationAndOperationsManualpdfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallationAndOperationsManualpdfToolStripMenuItem.Click
        OpenDoc(BuildConfig.Manual)
    End Sub

    Private Sub ModbusCommunicationsUsersGuidepdfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModbusCommunicationsUsersGuidepdfToolStripMenuItem.Click
        OpenDoc(BuildConfig.ModbusManual)
    End Sub

    Private Sub QuickInstallGuidepdfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickInstallGuidepdfToolStripMenuItem.Click
        OpenDoc(BuildConfig.QuickInstall)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TestAutomationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestAutomationToolStripMenuItem.Click
        ' The server is made once and kept, so a later click leaves it listening.
        If testComServ IsNot Nothing Then Return
        Dim test As New TestServer(Me, plungerController)
        ' Test clients use the fixed port 65000, separate from the Modbus port.
        testComServ = New CommunicationServer(65000, AddressOf test.MyRxCallback)
    End Sub

    Private Sub StartStopModbusServer(Port As Integer)
        If ModbusServerStarted = False Then
            ModbusServerPort = Port
            mbServ = New ModbusServer(Me, plungerController)
            comServ = New CommunicationServer(Port, mbServ.MyRxCallback)
            ModbusServerToolStripStatusLabel.Text = "Modbus Server listening on port " + ModbusServerPort.ToString()
            AddHandler mbServ.TraceMessage, AddressOf mbServ_TraceMessage
        Else
            ' Both servers are stopped and released, so the next start builds new ones on the
            ' chosen port.
            comServ.StopServer()
            mbServ.StopServer()
            comServ = Nothing
            mbServ = Nothing
            ModbusServerToolStripStatusLabel.Text = ""
        End If
        ' The flag flips only if the branch above did not throw. Port is used only when starting.
        ModbusServerStarted = Not ModbusServerStarted
    End Sub


    Private Sub ModbusServerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModbusServerToolStripMenuItem.Click
        Dim msd As New ModbusServerDialog()

        msd.ModbusProtocol.SelectedIndex = 0
        ' Index 0 is selected before item 1 is removed, so the selection stays on the first
        ' protocol.
        msd.ModbusProtocol.Items.RemoveAt(1)
        If ModbusServerStarted Then
            msd.StartStopButton.Text = "Stop"
        Else
            msd.StartStopButton.Text = "Start"
        End If
        ' The remembered port is shown only if it lies in 1 to 65535.
        If ((ModbusServerPort > 0) And (ModbusServerPort < 65536)) Then
            msd.ModbusServerPortTextBox.Text = ModbusServerPort.ToString
        End If
        If msd.ShowDialog() = DialogResult.OK Then
            ModbusServerPort = msd.ModbusServerPortTextBox.Text
            ' OK in the dialog both starts and stops the server, depending on the current state.
            StartStopModbusServer(ModbusServerPort)
        End If
    End Sub

    Private Sub TimeControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TimeControlToolStripMenuItem.Click
        ' Only one time control window exists at a time. A new one is made only after the previous
        ' one is disposed.
        If (_timeControl Is Nothing) OrElse _timeControl.IsDisposed Then
            _timeControl = New TimeControl()
            _timeControl.plungerController = plungerController
            _timeControl.Show()
            _timeControl.Owner = Me
        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim opt As New Options
        opt.ShowVelocityCode.Checked = Me.sasquatchVelocityCode.Visible
        opt.ShowDialog()
        ' The checkbox is applied however the dialog was closed.
        Me.sasquatchVelocityCode.Visible = opt.ShowVelocityCode.Checked
    End Sub

    Private Sub mbServ_TraceMessage(msg As String)
        ' Messages are dropped while the trace window is closed.
        If Not modbusTraceWindow Is Nothing Then
            modbusTraceWindow.Trace(msg)
        End If
    End Sub

    Private Sub ModbusTraceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModbusTraceToolStripMenuItem.Click
        If modbusTraceWindow Is Nothing Then
            modbusTraceWindow = ModbusTraceWindowClass.Open(Me)
        Else
            ' Closing raises FormClosed, which clears the field, so the next click opens a new
            ' window.
            modbusTraceWindow.Close()
        End If
    End Sub

    Private Sub modbusTraceWindow_FormClosed() Handles modbusTraceWindow.FormClosed
        modbusTraceWindow = Nothing
    End Sub

    Public Class ModbusTraceWindowClass
        Inherits Form

        Private traceTextBox As TextBox

        Public Shared Function Open(parent As Form) As ModbusTraceWindowClass
            Dim traceWindow As New ModbusTraceWindowClass()
            Dim traceBox As New TextBox()
            traceBox.Dock = DockStyle.Fill
            traceBox.Name = "traceTextBox"
            traceBox.Multiline = True
            traceBox.Font = New Font(FontFamily.GenericMonospace, traceBox.Font.Size)
            traceWindow.traceTextBox = traceBox
            traceWindow.Text = "Modbus Trace Window"
            traceWindow.Size = New Point(parent.Width, 200)
            traceWindow.Controls.Add(traceBox)
            traceWindow.StartPosition = FormStartPosition.Manual
            traceWindow.Location = parent.Location + New Point(0, parent.Size.Height)
            ' If the window would start below the working area, it moves up by its own height. For
            ' example, a parent at Y 500 and 576 high starts the window at 1076; on a 1040-high
            ' area it moves to 876.
            If traceWindow.Location.Y > Screen.GetWorkingArea(traceWindow.Location).Height Then
                traceWindow.Location = traceWindow.Location - New Point(0, traceWindow.Size.Height)
            End If
            traceWindow.Show(parent)
            Return traceWindow
        End Function

        Public Sub Trace(format As String, ParamArray args As Object())
            ' A line break is appended to every message.
            traceTextBox.AppendText(String.Format(format + vbCrLf, args))
        End Sub
    End Class

#Region "Windows Form Designer generated code"

#End Region
End Class
