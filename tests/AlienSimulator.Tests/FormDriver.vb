Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the simulator window on the test's own thread, pumping its messages while it waits.
''' </summary>
Module FormDriver

    ''' <summary>
    ''' Shows a new window and waits for its first ControllerUpdateTimer tick.
    ''' </summary>
    Public Function OpenSimulator() As AlienSimulator.Simulator
        Dim sim As New AlienSimulator.Simulator()
        sim.Show()
        WaitFor(Function() sim.DisplayLine1.Text.Length = 16)
        Return sim
    End Function

    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action on the first modal form of type T that opens, so a menu click that shows a
    ''' dialog can be answered while it waits.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog IsNot Nothing Then
                    poll.Stop()
                    action(dialog)
                End If
            End Sub
        poll.Start()
    End Sub

    ''' <summary>
    ''' Answers the next open or save dialog with the given file name.
    ''' </summary>
    Public Sub WhenFileDialogShown(fileName As String)
        ' Mono's dialog opens in Desktop when its last folder is gone, and refuses to save if Desktop does not exist.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        WhenShown(Of Form)(
            Sub(dialog)
                dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                CType(dialog.AcceptButton, Button).PerformClick()
            End Sub)
    End Sub

    Public Function ControllerOf(sim As AlienSimulator.Simulator) As PlungerController.Controller
        Return GetType(AlienSimulator.Simulator).GetField("plungerController", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(sim)
    End Function

    ''' <summary>
    ''' Reads one word through the controller's Modbus map: function code 3 or 4.
    ''' </summary>
    Public Function ReadWord(controller As PlungerController.Controller, functionCode As Byte, address As Byte) As Integer
        Dim reply() As Byte = controller.ModbusCmd({1, functionCode, 0, address, 0, 1, 0, 0})
        Return CInt(reply(3)) << 8 Or reply(4)
    End Function

    Public Sub RaiseMouse(target As Control, eventName As String)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Public Sub PressKey(sim As AlienSimulator.Simulator, key As Keys)
        sim.Keypad_KeyDown(sim.Keypad, New KeyEventArgs(key))
        sim.Keypad_KeyUp(sim.Keypad, New KeyEventArgs(key))
    End Sub
End Module
