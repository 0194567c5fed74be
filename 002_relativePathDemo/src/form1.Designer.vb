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
        Me.txtbGetAppPath = New System.Windows.Forms.TextBox
        Me.btnGetAppPath = New System.Windows.Forms.Button
        Me.txtbGetCurDir = New System.Windows.Forms.TextBox
        Me.btnGetCurDir = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtbGetAppPath
        '
        Me.txtbGetAppPath.Location = New System.Drawing.Point(183, 84)
        Me.txtbGetAppPath.Multiline = True
        Me.txtbGetAppPath.Name = "txtbGetAppPath"
        Me.txtbGetAppPath.Size = New System.Drawing.Size(172, 48)
        Me.txtbGetAppPath.TabIndex = 11
        '
        'btnGetAppPath
        '
        Me.btnGetAppPath.Location = New System.Drawing.Point(18, 84)
        Me.btnGetAppPath.Name = "btnGetAppPath"
        Me.btnGetAppPath.Size = New System.Drawing.Size(144, 48)
        Me.btnGetAppPath.TabIndex = 10
        Me.btnGetAppPath.Text = "Get application path"
        '
        'txtbGetCurDir
        '
        Me.txtbGetCurDir.Location = New System.Drawing.Point(183, 13)
        Me.txtbGetCurDir.Multiline = True
        Me.txtbGetCurDir.Name = "txtbGetCurDir"
        Me.txtbGetCurDir.Size = New System.Drawing.Size(172, 48)
        Me.txtbGetCurDir.TabIndex = 9
        '
        'btnGetCurDir
        '
        Me.btnGetCurDir.Location = New System.Drawing.Point(18, 13)
        Me.btnGetCurDir.Name = "btnGetCurDir"
        Me.btnGetCurDir.Size = New System.Drawing.Size(144, 48)
        Me.btnGetCurDir.TabIndex = 8
        Me.btnGetCurDir.Text = "Get current directory"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(370, 147)
        Me.Controls.Add(Me.txtbGetAppPath)
        Me.Controls.Add(Me.btnGetAppPath)
        Me.Controls.Add(Me.txtbGetCurDir)
        Me.Controls.Add(Me.btnGetCurDir)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtbGetAppPath As System.Windows.Forms.TextBox
    Private WithEvents btnGetAppPath As System.Windows.Forms.Button
    Private WithEvents txtbGetCurDir As System.Windows.Forms.TextBox
    Private WithEvents btnGetCurDir As System.Windows.Forms.Button

End Class
