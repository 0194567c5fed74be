''' <summary>
''' Form that reads and writes a registry string through PACNET.PAC_Reg, using the path box as the
''' key and the data box as the value, with both calls given a length of 128.
''' </summary>
Public Class Form1

    Public Shared Sub Main()

        ' Runs the message loop on the default My.Forms instance.
        Application.Run(My.Forms.Form1)

    End Sub
    Private Sub buttonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub buttonWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub buttonRead_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRead.Click
        Dim myKey As New String(" "c, 128)
        Dim myData As New String(" "c, 128)
        myKey = textBoxPath.Text
        Call PACNET.PAC_Reg.RegGetString(myKey, myData, 128)
        ' Shows myData as it stands after the call, which is the 128 spaces if the call leaves it
        ' unchanged.
        textBoxData.Text = myData
    End Sub

    Private Sub buttonWrite_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonWrite.Click
        Dim myKey As New String(" "c, 128)
        Dim myData As New String(" "c, 128)
        myKey = textBoxPath.Text
        myData = textBoxData.Text
        Call PACNET.PAC_Reg.RegSetString(myKey, myData, 128)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read and Write use this key unless the user edits it.
        textBoxPath.Text = "HKEY_LOCAL_MACHINE\TEST\FirstReg"
    End Sub
End Class
