' Declares the Simulator window's fields and its disposal. The controls it shows (check boxes,
' numeric boxes, track bars, labels, a timer and menu items) are declared WithEvents, so handlers
' can bind to them with Handles clauses. Private fields hold the form's own state: the last key,
' the model, the current file path, the Modbus and communication servers, build configuration,
' time control and parsed options. Dispose frees the component container before the base form
' releases its own resources.
Imports System.Xml.Serialization
Imports System.IO
Imports PlungerController

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Simulator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures MyBase.Dispose still runs if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call, when disposing is True,
            ' not during finalization. It can be Nothing if no component was ever placed in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button_Delete As PictureBox
    Friend WithEvents plungerArrivalStatus As CheckBox
    Friend WithEvents tubingPressureStatus As CheckBox
    Friend WithEvents tubingPressureStatusTitle As Label
    Friend WithEvents tubingPressureValue As NumericUpDown
    Friend WithEvents tubingPressureMaxLabel As Label
    Friend WithEvents tubingPressureMinLabel As Label
    Friend WithEvents tubingPressureSliderTitle As Label
    Friend WithEvents tubingPressureSlider As TrackBar
    Friend WithEvents keyReleaseTimer As Timer
    Friend WithEvents sasquatchVelocityValue As NumericUpDown
    Friend WithEvents sasquatchVelocityMaxLabel As Label
    Friend WithEvents sasquatchVelocityMinLabel As Label
    Friend WithEvents sasquatchVelocityLabel As Label
    Friend WithEvents sasquatchVelocitySlider As TrackBar
    Friend WithEvents ModbusServerToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents sasquatchVelocityCode As NumericUpDown
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModbusServerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TestAutomationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimeControlToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModbusTraceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ALiEn2CRToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModbusOptionToolStripMenuItem As ToolStripMenuItem

    Dim LastKeyPress As Controller.Key
    Dim model As Controller.Model
    Dim currentFile As String
    Dim mbServ As ModbusServer
    Dim comServ As CommunicationServer
    ''' <summary>
    ''' A second CommunicationServer reference is kept apart from comServ, so each can be started or
    ''' replaced independently.
    ''' </summary>
    Dim testComServ As CommunicationServer
    Dim BuildConfig As BuildConfigData
    Dim _timeControl As TimeControl
    ''' <summary>
    ''' Declared WithEvents so the form can handle events raised by the trace window.
    ''' </summary>
    Friend WithEvents modbusTraceWindow As ModbusTraceWindowClass
    Private _parsedOptions As Dictionary(Of String, String)
End Class
