Imports System.IO

Public Class RelativePathDemoTests

    ' The folder of the program that Mono runs, and so of the current directory that PACNET gives:
    ' here the test host, in whose own application domain the tests run (xunit.runner.json).
    Private Shared ReadOnly HostFolder As String = Path.GetDirectoryName(Path.GetFullPath(Environment.GetCommandLineArgs()(0)))
    ' The application's own folder: relativePathDemo.exe lies in the test run's output folder.
    Private Shared ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(RelativePathDemoTests).Assembly.Location)

    <Fact>
    Sub ButtonsShowTheCurrentDirectoryAndTheApplicationPath()
        Device.Write()
        Using form As New relativePathDemo.Form1()
            Device.Open(form)
            Device.Find(Of Button)(form, "btnGetCurDir").PerformClick()
            Device.Find(Of Button)(form, "btnGetAppPath").PerformClick()
            Assert.Equal(HostFolder, Device.Find(Of TextBox)(form, "txtbGetCurDir").Text)
            Assert.Equal(ProgramFolder, Device.Find(Of TextBox)(form, "txtbGetAppPath").Text)
        End Using
    End Sub

    <Fact>
    Sub GetCurrDirAndGetAppPath()
        Using form As New relativePathDemo.Form1()
            Assert.Equal(HostFolder, form.getCurrDir())
        End Using
        ' The code base is a URI here: the folder comes back as a plain path.
        Assert.Equal(ProgramFolder, relativePathDemo.Form1.getAppPath())
    End Sub

End Class
