<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.button4 = New System.Windows.Forms.Button
        Me.button3 = New System.Windows.Forms.Button
        Me.button2 = New System.Windows.Forms.Button
        Me.button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'button4
        '
        Me.button4.Location = New System.Drawing.Point(229, 91)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(184, 45)
        Me.button4.TabIndex = 7
        Me.button4.Text = "Disable"
        '
        'button3
        '
        Me.button3.Location = New System.Drawing.Point(26, 91)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(184, 45)
        Me.button3.TabIndex = 6
        Me.button3.Text = "Enable"
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(229, 23)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(184, 45)
        Me.button2.TabIndex = 5
        Me.button2.Text = "pac_UnregisterSlotInterrupt"
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(26, 23)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(184, 45)
        Me.button1.TabIndex = 4
        Me.button1.Text = "pac_RegisterSlotInterrupt"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 164)
        Me.Controls.Add(Me.button4)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Name = "Form1"
        Me.Text = "Interrupt"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents button4 As System.Windows.Forms.Button
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button

End Class
