Imports System.IO

Public Class RelativePathDemoTests

    ' The application's base folder, which PACNET.MISC.GetCurrentDirectory gives: here the test run's own output folder.
    Private Shared ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(RelativePathDemoTests).Assembly.Location)

    <Fact>
    Sub EachButtonShowsTheProgramsFolder()
        Device.Write()
        Using form As New relativePathDemo.Form1()
            Device.Open(form)
            Device.Find(Of Button)(form, "btnGetCurDir").PerformClick()
            Device.Find(Of Button)(form, "btnGetAppPath").PerformClick()
            Assert.Equal(ProgramFolder, Device.Find(Of TextBox)(form, "txtbGetCurDir").Text)
            Assert.Equal(ProgramFolder, Device.Find(Of TextBox)(form, "txtbGetAppPath").Text)
        End Using
    End Sub

    <Fact>
    Sub GetCurrDirAndGetAppPath()
        ' getCurrDir gives the folder of the program that Mono runs: here the test host, not mono.
        Using form As New relativePathDemo.Form1()
            Assert.Equal(Path.GetDirectoryName(Path.GetFullPath(Environment.GetCommandLineArgs()(0))), form.getCurrDir())
        End Using
        ' The code base is a URI here, so the folder comes back behind "file:".
        Assert.EndsWith(ProgramFolder, relativePathDemo.Form1.getAppPath())
    End Sub

End Class
