<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InstructionLabel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InstructionLabel))
        Me.LabelPic = New System.Windows.Forms.PictureBox()
        CType(Me.LabelPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelPic
        '
        Me.LabelPic.BackgroundImage = Global.AlienSimulator.My.Resources.Resources.ET_12000_1010_0201
        Me.LabelPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LabelPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPic.Location = New System.Drawing.Point(0, 0)
        Me.LabelPic.Name = "LabelPic"
        Me.LabelPic.Size = New System.Drawing.Size(651, 653)
        Me.LabelPic.TabIndex = 0
        Me.LabelPic.TabStop = False
        '
        'InstructionLabel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(651, 653)
        Me.Controls.Add(Me.LabelPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "InstructionLabel"
        Me.Text = "Instruction Label"
        CType(Me.LabelPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelPic As PictureBox
End Class
