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
        Me.buttonWrite = New System.Windows.Forms.Button
        Me.buttonRead = New System.Windows.Forms.Button
        Me.textBoxData = New System.Windows.Forms.TextBox
        Me.textBoxPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'buttonWrite
        '
        Me.buttonWrite.Location = New System.Drawing.Point(252, 75)
        Me.buttonWrite.Name = "buttonWrite"
        Me.buttonWrite.Size = New System.Drawing.Size(73, 23)
        Me.buttonWrite.TabIndex = 7
        Me.buttonWrite.Text = "Write"
        '
        'buttonRead
        '
        Me.buttonRead.Location = New System.Drawing.Point(125, 75)
        Me.buttonRead.Name = "buttonRead"
        Me.buttonRead.Size = New System.Drawing.Size(73, 23)
        Me.buttonRead.TabIndex = 6
        Me.buttonRead.Text = "Read"
        '
        'textBoxData
        '
        Me.textBoxData.Location = New System.Drawing.Point(86, 46)
        Me.textBoxData.Name = "textBoxData"
        Me.textBoxData.Size = New System.Drawing.Size(268, 23)
        Me.textBoxData.TabIndex = 5
        '
        'textBoxPath
        '
        Me.textBoxPath.Location = New System.Drawing.Point(86, 17)
        Me.textBoxPath.Name = "textBoxPath"
        Me.textBoxPath.Size = New System.Drawing.Size(268, 23)
        Me.textBoxPath.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 20)
        Me.Label1.Text = "KEY Path : "
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(22, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 20)
        Me.Label2.Text = "Value : "
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(359, 103)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.buttonWrite)
        Me.Controls.Add(Me.buttonRead)
        Me.Controls.Add(Me.textBoxData)
        Me.Controls.Add(Me.textBoxPath)
        Me.Name = "Form1"
        Me.Text = "Registry"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents buttonWrite As System.Windows.Forms.Button
    Private WithEvents buttonRead As System.Windows.Forms.Button
    Private WithEvents textBoxData As System.Windows.Forms.TextBox
    Private WithEvents textBoxPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
