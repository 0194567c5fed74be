' Shows two ways to find the folder a program runs from. The current-directory button asks a
' helper for it. The app-path button derives the folder from the executing assembly's code base.
Imports System.Runtime.InteropServices
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Binds the Windows CE core library's GetModuleFileName, which fills the buffer with a
    ''' module's full path and returns its length, or zero on failure.
    ''' </summary>
    Private Declare Function GetModuleFileName Lib "coredll.dll" _
    (ByVal hModule As IntPtr, _
      ByVal lpFileName As System.Text.StringBuilder, _
      ByVal nSize As Integer) As UInt32

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Function getCurrDir() As String

        Dim modName As String = ""

        Dim sb As New System.Text.StringBuilder(256)
        'Get the module name.
        If GetModuleFileName(IntPtr.Zero, sb, _
            sb.Capacity) > 0 Then
            modName = sb.ToString
        Else
            Return ""
        End If

        Return Path.GetDirectoryName(modName)

    End Function

    Public Shared Function getAppPath() As String
        Dim longPath As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase
        Return Path.GetDirectoryName(New Uri(longPath).LocalPath)
    End Function

    Private Sub btnGetCurDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCurDir.Click
        txtbGetCurDir.Text = PACNET.MISC.GetCurrentDirectory
    End Sub

    Private Sub btnGetAppPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetAppPath.Click
        txtbGetAppPath.Text = getAppPath()
    End Sub

End Class
