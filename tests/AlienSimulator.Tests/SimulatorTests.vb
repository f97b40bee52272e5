Imports Xunit
Imports PlungerController

Public Class SimulatorTests

    <Fact>
    Public Sub WindowShowsTheControllerDisplayAfterATick()
        Using sim = OpenSimulator()
            Dim display As String = ControllerOf(sim).GetDisplay()
            ' Only the model name, in the first eight characters, is compared, since the clock
            ' part can change between this call and the window's last tick.
            Assert.Equal(display.Substring(0, 8), sim.DisplayLine1.Text.Substring(0, 8))
            Assert.Equal(display.Substring(16, 16), sim.DisplayLine2.Text)
            Assert.Equal(ControllerOf(sim).GetDisplayUnderline().Substring(16, 16), sim.DisplayLine2Underline.Text)
            ' With the default settings, a range word of 10000 is expected to be shown as 1000
            ' psi.
            Assert.Equal("1000 psi", sim.linePressureMaxLabel.Text)
            Assert.Equal("1000 ft/min", sim.sasquatchVelocityMaxLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardAndMouseKeysReachTheController()
        Using sim = OpenSimulator()
            ' The top-row digit and the numpad digit both reach the controller as digit keys,
            ' giving the entry 42.
            PressKey(sim, Keys.D4)
            PressKey(sim, Keys.NumPad2)
            WaitFor(Function() sim.DisplayLine2.Text.TrimEnd() = "Entry:42")
            ' Escape is expected to act as Cancel and clear the whole entry.
            PressKey(sim, Keys.Escape)
            WaitFor(Function() sim.DisplayLine2.Text.TrimEnd() = "Entry:")

            ' The protected OnMouseDown and OnMouseUp are raised directly, as a real press would
            ' raise them, and the valve display updates on a later tick.
            RaiseMouse(sim.Button_Open, "MouseDown")
            RaiseMouse(sim.Button_Open, "MouseUp")
            WaitFor(Function() sim.valveAStatus.Text = "Open")
            Assert.Equal(Color.Lime, sim.valveAStatus.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub InputControlsReachTheController()
        Using sim = OpenSimulator()
            Dim controller = ControllerOf(sim)
            ' A line pressure of 50 moves the slider to 500, and 500 is what reaches input
            ' register 2, the Line_Pressure sensor.
            sim.linePressureValue.Value = 50
            Assert.Equal(500, sim.linePressureSlider.Value)
            Assert.Equal(500, ReadWord(controller, 4, Controller.Sensor.Line_Pressure))

            ' Slider units are hundredths, so 650 shows as 6.5 and is stored unscaled in input
            ' register 1 (Battery).
            sim.batteryVoltageSlider.Value = 650
            Assert.Equal(6.5D, sim.batteryVoltageValue.Value)
            Assert.Equal(650, ReadWord(controller, 4, Controller.Sensor.Battery))

            ' The check box sets the arrival switch both ways and changes its caption to Tripped.
            sim.plungerArrivalStatus.Checked = True
            Assert.True(controller.GetInputPowerStatus(Controller.Switch.plungerArrivalSwitch))
            Assert.Equal("Tripped", sim.plungerArrivalStatus.Text)
            sim.plungerArrivalStatus.Checked = False
            Assert.False(controller.GetInputPowerStatus(Controller.Switch.plungerArrivalSwitch))
        End Using
    End Sub

    <Fact>
    Public Sub ModelItemRelaysTheWindowAndNewClearsTheEntry()
        Using sim = OpenSimulator()
            ' Choosing ALiEn2 is expected to shrink the window from 983 to 698 pixels wide and to
            ' resize the inputs group; the 7 typed before the switch is expected to be gone
            ' afterwards.
            Assert.Equal(New Size(983, 576), sim.Size)
            PressKey(sim, Keys.D7)
            sim.ALiEn2ToolStripMenuItem.PerformClick()
            Assert.True(sim.ALiEn2ToolStripMenuItem.Checked)
            Assert.False(sim.ALiEn2ExpertToolStripMenuItem.Checked)
            Assert.Equal(New Size(698, 576), sim.Size)
            Assert.Equal(New Size(166, 327), sim.inputsGroup.Size)
            WaitFor(Function() sim.DisplayLine1.Text.StartsWith("ALiEn2 ") AndAlso sim.DisplayLine2.Text.TrimEnd() = "Entry:")

            PressKey(sim, Keys.D7)
            WaitFor(Function() sim.DisplayLine2.Text.TrimEnd() = "Entry:7")
            ' New is expected to clear the entry but keep the chosen model.
            sim.NewToolStripMenuItem.PerformClick()
            WaitFor(Function() sim.DisplayLine2.Text.TrimEnd() = "Entry:")
            Assert.True(sim.ALiEn2ToolStripMenuItem.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TimeControlAdvancesTheClockByAMinute()
        Using sim = OpenSimulator()
            Dim controller = ControllerOf(sim)
            sim.TimeControlToolStripMenuItem.PerformClick()
            ' The time control window is not modal, since PerformClick has already returned and
            ' the window is found open.
            Dim timeControl = Application.OpenForms.OfType(Of AlienSimulator.TimeControl)().Single()
            ' Characters 8 to 15 of the display hold hh:mm:ss; the upper limit of 61 allows for
            ' one real second passing between the two reads.
            Dim before As TimeSpan = TimeSpan.Parse(controller.GetDisplay().Substring(8, 8))
            timeControl.ButtonAdvance1m.PerformClick()
            Dim after As TimeSpan = TimeSpan.Parse(controller.GetDisplay().Substring(8, 8))
            Assert.InRange((after - before).TotalSeconds, 60, 61)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsShowTheVelocityCodeWhichSkipsNineToNineteen()
        Using sim = OpenSimulator()
            Dim controller = ControllerOf(sim)
            WhenShown(Of AlienSimulator.Options)(
                Sub(options)
                    options.ShowVelocityCode.Checked = True
                    options.Button1.PerformClick()
                End Sub)
            sim.OptionsToolStripMenuItem.PerformClick()
            Assert.True(sim.sasquatchVelocityCode.Visible)

            ' Setting 9 is expected to land on 20 in both the control and register 7, setting 19
            ' to store 8, and setting 30 to store 23.
            sim.sasquatchVelocityCode.Value = 9
            Assert.Equal(20D, sim.sasquatchVelocityCode.Value)
            Assert.Equal(20, ReadWord(controller, 4, 7))
            sim.sasquatchVelocityCode.Value = 19
            Assert.Equal(8, ReadWord(controller, 4, 7))
            sim.sasquatchVelocityCode.Value = 30
            Assert.Equal(23, ReadWord(controller, 4, 7))
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsTheAboutBoxAndTheInstructionLabel()
        Using sim = OpenSimulator()
            sim.About.PerformClick()
            Dim aboutBox = Application.OpenForms.OfType(Of AlienSimulator.AboutBox)().Single()
            Assert.Equal("Northwind Controls ALiEn 2 Simulator", aboutBox.Text)
            Assert.Equal("ALiEn 2 Simulator", aboutBox.ProductNameLabel.Text)
            ' The about box is expected to hold the window's own controller instance.
            Assert.Same(ControllerOf(sim), aboutBox.pc)
            aboutBox.OKButton.PerformClick()
            Assert.True(aboutBox.IsDisposed)

            sim.InstructionLabelToolStripMenuItem.PerformClick()
            Dim label = Application.OpenForms.OfType(Of AlienSimulator.InstructionLabel)().Single()
            Assert.NotNull(label.LabelPic.Image)
            label.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ParseDefaultArgsReadsPairsAndFlags()
        ' Each name followed by a value becomes a pair with its dashes stripped, and a name
        ' followed by another option, such as help, gets an empty string, giving three entries.
        Dim options = AlienSimulator.ParseCommandLine.ParseDefaultArgs({"--ModbusServerPort", "502", "--help", "--ModbusTrace", "True"})
        Assert.Equal("502", options("ModbusServerPort"))
        Assert.Equal("", options("help"))
        Assert.Equal("True", options("ModbusTrace"))
        Assert.Equal(3, options.Count)
    End Sub
End Class
