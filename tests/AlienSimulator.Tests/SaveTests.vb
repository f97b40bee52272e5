Imports System.IO
Imports Xunit
Imports PlungerController

Public Class SaveTests

    <Fact>
    Public Sub SaveAsThenOpenBringsBackTheSettingsAndModelAndSaveWritesTheSameFile()
        Dim fileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ets")
        Using sim = OpenSimulator()
            Dim controller = ControllerOf(sim)
            sim.ALiEn2ToolStripMenuItem.PerformClick()
            ' Writing 1 to holding register 0 is what the wait below expects to switch the range
            ' label from psi to kPA.
            controller.ModbusCmd({1, 6, 0, 0, 0, 1, 0, 0})
            WaitFor(Function() sim.linePressureMaxLabel.Text = "1000 kPA")
            Assert.False(sim.SaveToolStripMenuItem.Enabled)

            WhenFileDialogShown(fileName)
            sim.SaveAsToolStripMenuItem.PerformClick()
            Assert.True(sim.SaveToolStripMenuItem.Enabled)
            ' The file holds one leading byte, then the six settings words with the high byte
            ' first: 1, then 10000 (&H2710) three times, then 1500 (&H05DC) and 1000 (&H03E8).
            Assert.Equal(New Byte() {0, 0, 1, &H27, &H10, &H27, &H10, &H27, &H10, 5, &HDC, 3, &HE8}, File.ReadAllBytes(fileName))

            sim.NewToolStripMenuItem.PerformClick()
            WaitFor(Function() sim.linePressureMaxLabel.Text = "1000 psi")
            ' Switching to Expert before Open makes the ALiEn2 model that Open restores
            ' observable.
            sim.ALiEn2ExpertToolStripMenuItem.PerformClick()

            WhenFileDialogShown(fileName)
            sim.OpenToolStripMenuItem.PerformClick()
            Assert.True(sim.ALiEn2ToolStripMenuItem.Checked)
            Assert.False(sim.ALiEn2ExpertToolStripMenuItem.Checked)
            WaitFor(Function() sim.linePressureMaxLabel.Text = "1000 kPA")

            ' This writes &H04D2 (1234) to holding register 5; Save then rewrites the same file
            ' with no dialog, and 1 + 5*2 = 11 bytes are skipped to reach that word.
            controller.ModbusCmd({1, 6, 0, 5, 4, &HD2, 0, 0})
            sim.SaveToolStripMenuItem.PerformClick()
            Assert.Equal(New Byte() {4, &HD2}, File.ReadAllBytes(fileName).Skip(11).ToArray())
        End Using
        File.Delete(fileName)
    End Sub
End Class
