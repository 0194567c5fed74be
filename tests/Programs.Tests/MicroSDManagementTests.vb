Public Class MicroSDManagementTests

    Private Shared Function Shown(form As Form) As String
        ' The native call writes each name into the form's own string, ending in a NUL.
        Dim label = Function(name As String) Device.Find(Of Label)(form, name).Text.Split(ChrW(0))(0).Trim()
        Return label("labelPartitionName") & "|" & label("labelFileSystem") & "|" & label("labelVolumeName")
    End Function

    ' Writes the card's state and waits for the form's once-a-second polling to set the buttons.
    Private Shared Function Polled(form As Form, onside As String, mounted As String) As String
        Device.Write("SDOnside=" & onside, "SDMounted=" & mounted, "SDFileSystem=FAT32", "SDVolumeName=Storage Card")
        Device.Pump(2200)
        Return Device.Find(Of Button)(form, "buttonMount").Enabled & "/" & Device.Find(Of Button)(form, "buttonUnmount").Enabled
    End Function

    <Fact>
    Sub ShowsThePartitionFollowsTheCardAndMounts()
        Device.Write("SDOnside=1", "SDMounted=Part01", "SDFileSystem=FAT32", "SDVolumeName=Storage Card")
        Dim form As New MicroSD_Management.Form1()
        Device.Open(form)
        Assert.Equal("Part01|FAT32|Storage Card", Shown(form))

        Assert.Equal("False/True", Polled(form, "1", "Part01"))
        Assert.Equal("False/False", Polled(form, "0", ""))
        Assert.Equal("True/False", Polled(form, "1", ""))

        Device.Find(Of Button)(form, "buttonMount").PerformClick()
        Assert.Equal("Part00", Device.Read("SDMounted"))
        Assert.Equal("Part00|FAT32|Storage Card", Shown(form))
        Device.Find(Of Button)(form, "buttonUnmount").PerformClick()
        Assert.Equal("", Device.Read("SDMounted"))
        Assert.Equal("||", Shown(form))
        ' Closing the form ends its polling thread.
        form.Close()
    End Sub

End Class
