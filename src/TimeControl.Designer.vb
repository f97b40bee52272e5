<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeControl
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
        Me.ButtonAdvance1h = New System.Windows.Forms.Button()
        Me.ButtonAdvance1s = New System.Windows.Forms.Button()
        Me.ButtonAdvance10m = New System.Windows.Forms.Button()
        Me.ButtonAdvance1m = New System.Windows.Forms.Button()
        Me.ButtonAdvance10s = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonAdvance1h
        '
        Me.ButtonAdvance1h.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonAdvance1h.Location = New System.Drawing.Point(195, 3)
        Me.ButtonAdvance1h.Name = "ButtonAdvance1h"
        Me.ButtonAdvance1h.Size = New System.Drawing.Size(44, 25)
        Me.ButtonAdvance1h.TabIndex = 17
        Me.ButtonAdvance1h.Text = "1h"
        Me.ButtonAdvance1h.UseVisualStyleBackColor = True
        '
        'ButtonAdvance1s
        '
        Me.ButtonAdvance1s.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonAdvance1s.Location = New System.Drawing.Point(3, 3)
        Me.ButtonAdvance1s.Name = "ButtonAdvance1s"
        Me.ButtonAdvance1s.Size = New System.Drawing.Size(42, 25)
        Me.ButtonAdvance1s.TabIndex = 16
        Me.ButtonAdvance1s.Text = "1s"
        Me.ButtonAdvance1s.UseVisualStyleBackColor = True
        '
        'ButtonAdvance10m
        '
        Me.ButtonAdvance10m.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonAdvance10m.Location = New System.Drawing.Point(147, 3)
        Me.ButtonAdvance10m.Name = "ButtonAdvance10m"
        Me.ButtonAdvance10m.Size = New System.Drawing.Size(42, 25)
        Me.ButtonAdvance10m.TabIndex = 15
        Me.ButtonAdvance10m.Text = "10m"
        Me.ButtonAdvance10m.UseVisualStyleBackColor = True
        '
        'ButtonAdvance1m
        '
        Me.ButtonAdvance1m.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonAdvance1m.Location = New System.Drawing.Point(99, 3)
        Me.ButtonAdvance1m.Name = "ButtonAdvance1m"
        Me.ButtonAdvance1m.Size = New System.Drawing.Size(42, 25)
        Me.ButtonAdvance1m.TabIndex = 14
        Me.ButtonAdvance1m.Text = "1m"
        Me.ButtonAdvance1m.UseVisualStyleBackColor = True
        '
        'ButtonAdvance10s
        '
        Me.ButtonAdvance10s.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonAdvance10s.Location = New System.Drawing.Point(51, 3)
        Me.ButtonAdvance10s.Name = "ButtonAdvance10s"
        Me.ButtonAdvance10s.Size = New System.Drawing.Size(42, 25)
        Me.ButtonAdvance10s.TabIndex = 13
        Me.ButtonAdvance10s.Text = "10s"
        Me.ButtonAdvance10s.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAdvance1s, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAdvance1h, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAdvance10s, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAdvance10m, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAdvance1m, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(242, 31)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'TimeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 31)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "TimeControl"
        Me.Text = "TimeControl"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonAdvance1h As Button
    Friend WithEvents ButtonAdvance1s As Button
    Friend WithEvents ButtonAdvance10m As Button
    Friend WithEvents ButtonAdvance1m As Button
    Friend WithEvents ButtonAdvance10s As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
