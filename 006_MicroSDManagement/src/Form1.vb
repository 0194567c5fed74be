Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Threading.Thread
Imports PACNET

Imports Microsoft.VisualBasic

Public Class Form1

    ''' <summary>
    ''' Must match the signature of SetBtn1 and SetBtn2.
    ''' </summary>
    Friend Delegate Sub SetButtonCallback(ByVal flag As Boolean)

    Public Shared Sub Main()
        Application.Run(Form1)
    End Sub

    <DllImport("PACSDK.dll", EntryPoint:="_pac_get_partition_info", CharSet:=CharSet.Unicode)> Public Shared Function pac_get_partition_info(ByVal szPartName As String, ByVal szFileSys As String, ByVal szVolName As String) As Boolean
    End Function

    Public Sub New()
        ' Initializes the components in the windows form
        InitializeComponent()
    End Sub

    ' Description: Regulary updates the Form
    ' Created: 11/05/2007
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim newThread As System.Threading.Thread

        ' Show MicroSD Info
        MicroSDInfo()

        ' Check if MicroSD on side
        newThread = New System.Threading.Thread(AddressOf btn_work)
        newThread.Start()
        ' Closing the form ends the polling, which would else call Invoke on the closed form.
        AddHandler FormClosed, Sub() newThread.Abort()
    End Sub

    ' Description: Updates the Form to show current Microsd Info
    ' Created: 11/05/2007
    Public Sub MicroSDInfo()
        ' Shows partition info
        Dim szPartName As String = New String(" "c, 256)
        Dim szFileSys As String = New String(" "c, 256)
        Dim szVolName As String = New String(" "c, 256)

        pac_get_partition_info(szPartName, szFileSys, szVolName)
        labelFileSystem.Text = szFileSys
        labelPartitionName.Text = szPartName
        ' Drops the first character of the returned volume name before showing it.
        labelVolumeName.Text = szVolName.Substring(1)
    End Sub

    ' Check MicroSD change condition status
    Private Sub btn_work()
        Do While (True)
            ' Polls the card state once per second.
            System.Threading.Thread.Sleep(1000)
            ' Card state rules: SDOnside and SDExists both true enables only Unmount, SDOnside
            ' alone enables only Mount, otherwise both buttons are disabled.
            If Memory.SDOnside = True Then
                If Memory.SDExists = True Then
                    SetBtn1(False)
                    SetBtn2(True)
                Else
                    SetBtn1(True)
                    SetBtn2(False)
                End If
            Else
                SetBtn1(False)
                SetBtn2(False)
            End If
        Loop
    End Sub

    ' Update Mount button status
    Private Sub SetBtn1(ByVal flag As Boolean)
        ' This runs on the polling thread, and controls may only be changed on the UI thread.
        ' Invoke re-enters this method there and blocks until it finishes.
        If (Me.buttonMount.InvokeRequired) Then
            Dim d As New SetButtonCallback(AddressOf SetBtn1)
            Me.Invoke(d, New Object() {flag})
        Else
            Me.buttonMount.Enabled = flag
        End If
    End Sub

    ' Update Unmount button status
    Private Sub SetBtn2(ByVal flag As Boolean)
        If (Me.buttonUnmount.InvokeRequired) Then
            Dim d As New SetButtonCallback(AddressOf SetBtn2)
            Me.Invoke(d, New Object() {flag})
        Else
            Me.buttonUnmount.Enabled = flag
        End If
    End Sub

    ' MicroSD Mount Button
    Private Sub buttonMount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonMount.Click
        ' Will give the Mount Status to certain display area
        Memory.SDMount("Part00")
        ' The polling loop may overwrite these states on its next pass.
        buttonMount.Enabled = False
        buttonUnmount.Enabled = True
        MicroSDInfo()
    End Sub

    ' MicroSD Unmount Button
    Private Sub buttonUnmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonUnmount.Click
        ' Will give the Mount Status to certain display area
        Memory.SDUnmount()
        buttonMount.Enabled = True
        buttonUnmount.Enabled = False
        MicroSDInfo()
    End Sub

End Class
