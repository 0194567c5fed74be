''' <summary>
''' Uses the registry form to write a fresh value under HKEY_CURRENT_USER and read it back. It then
''' reads a missing value and checks that the data box is left empty rather than still holding the
''' earlier result.
''' </summary>
Public Class RegistryTests

    <Fact>
    Sub WriteStoresTheValueAndReadShowsIt()
        Using form As New Global.Registry.Form1()
            Device.Open(form)
            Dim path = Device.Find(Of TextBox)(form, "textBoxPath")
            Dim data = Device.Find(Of TextBox)(form, "textBoxData")
            Dim read = Device.Find(Of Button)(form, "buttonRead")
            ' Before any edit, the path box holds the form's starting path.
            Assert.Equal("HKEY_LOCAL_MACHINE\TEST\FirstReg", path.Text)

            path.Text = "HKEY_CURRENT_USER\Software\ProgramsTests\Value"
            ' A new GUID makes the data unique on each run, so a value left from an earlier run
            ' cannot pass the check.
            data.Text = "written " & Guid.NewGuid().ToString()
            Dim written = data.Text
            Device.Find(Of Button)(form, "buttonWrite").PerformClick()
            ' Clearing the box means any text after the click can only come from the read.
            data.Text = ""
            read.PerformClick()
            Assert.Equal(written, data.Text)

            ' A value that does not exist shows nothing of the one read before.
            path.Text = "HKEY_CURRENT_USER\Software\ProgramsTests\Missing" & Guid.NewGuid().ToString("N")
            read.PerformClick()
            ' Trim allows for padding around an empty result.
            Assert.Equal("", data.Text.Trim())
        End Using
    End Sub

End Class
