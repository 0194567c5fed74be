<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labelPartitionName = New System.Windows.Forms.Label
        Me.labelFileSystem = New System.Windows.Forms.Label
        Me.labelVolumeName = New System.Windows.Forms.Label
        Me.labelPartName = New System.Windows.Forms.Label
        Me.labelFileSys = New System.Windows.Forms.Label
        Me.labelVolName = New System.Windows.Forms.Label
        Me.buttonUnmount = New System.Windows.Forms.Button
        Me.buttonMount = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'labelPartitionName
        '
        Me.labelPartitionName.Location = New System.Drawing.Point(116, 54)
        Me.labelPartitionName.Name = "labelPartitionName"
        Me.labelPartitionName.Size = New System.Drawing.Size(101, 21)
        '
        'labelFileSystem
        '
        Me.labelFileSystem.Location = New System.Drawing.Point(116, 33)
        Me.labelFileSystem.Name = "labelFileSystem"
        Me.labelFileSystem.Size = New System.Drawing.Size(101, 21)
        '
        'labelVolumeName
        '
        Me.labelVolumeName.Location = New System.Drawing.Point(116, 12)
        Me.labelVolumeName.Name = "labelVolumeName"
        Me.labelVolumeName.Size = New System.Drawing.Size(101, 21)
        '
        'labelPartName
        '
        Me.labelPartName.Location = New System.Drawing.Point(9, 54)
        Me.labelPartName.Name = "labelPartName"
        Me.labelPartName.Size = New System.Drawing.Size(101, 21)
        Me.labelPartName.Text = "Partition Name:"
        '
        'labelFileSys
        '
        Me.labelFileSys.Location = New System.Drawing.Point(9, 33)
        Me.labelFileSys.Name = "labelFileSys"
        Me.labelFileSys.Size = New System.Drawing.Size(101, 21)
        Me.labelFileSys.Text = "File System:"
        '
        'labelVolName
        '
        Me.labelVolName.Location = New System.Drawing.Point(9, 12)
        Me.labelVolName.Name = "labelVolName"
        Me.labelVolName.Size = New System.Drawing.Size(101, 21)
        Me.labelVolName.Text = "Volume Name:"
        '
        'buttonUnmount
        '
        Me.buttonUnmount.Location = New System.Drawing.Point(116, 78)
        Me.buttonUnmount.Name = "buttonUnmount"
        Me.buttonUnmount.Size = New System.Drawing.Size(74, 28)
        Me.buttonUnmount.TabIndex = 8
        Me.buttonUnmount.Text = "Unmount"
        '
        'buttonMount
        '
        Me.buttonMount.Location = New System.Drawing.Point(9, 78)
        Me.buttonMount.Name = "buttonMount"
        Me.buttonMount.Size = New System.Drawing.Size(74, 28)
        Me.buttonMount.TabIndex = 6
        Me.buttonMount.Text = "Mount"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(222, 128)
        Me.Controls.Add(Me.labelPartitionName)
        Me.Controls.Add(Me.labelFileSystem)
        Me.Controls.Add(Me.labelVolumeName)
        Me.Controls.Add(Me.labelPartName)
        Me.Controls.Add(Me.labelFileSys)
        Me.Controls.Add(Me.labelVolName)
        Me.Controls.Add(Me.buttonUnmount)
        Me.Controls.Add(Me.buttonMount)
        Me.Name = "Form1"
        Me.Text = "Micro SD Management"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents labelPartitionName As System.Windows.Forms.Label
    Private WithEvents labelFileSystem As System.Windows.Forms.Label
    Private WithEvents labelVolumeName As System.Windows.Forms.Label
    Private WithEvents labelPartName As System.Windows.Forms.Label
    Private WithEvents labelFileSys As System.Windows.Forms.Label
    Private WithEvents labelVolName As System.Windows.Forms.Label
    Private WithEvents buttonUnmount As System.Windows.Forms.Button
    Private WithEvents buttonMount As System.Windows.Forms.Button

End Class
