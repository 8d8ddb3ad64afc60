''' <summary>
''' Follows the main window through a first start with no config file, a refused database setting,
''' an accepted one, and a second start that reads the saved file. A server name of a single space
''' is refused with an Invalid Data message and leaves the fields editable. A real server locks the
''' server and database fields, enables the transfer group, and writes the database name as element
''' text into the config file.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub SetDatabaseRefusesBlankServerThenConnectsSavesAndReconnectsAtNextStart()
        TestDatabase.Reset()
        Dim configFile As String = IO.Path.Combine(Application.StartupPath, GlobalVariable.XML_CONFIGFILE)
        IO.File.Delete(configFile)

        Using driver As New DialogDriver, main As New frmMainExportDataToPMS
            main.Show()
            ' The first start tries the default names; the fields are open for editing.
            Assert.False(main.txtIPAddress.ReadOnly)
            Assert.False(main.grbTransferData.Enabled)

            main.txtIPAddress.Text = " "
            main.txtDatabaseName.Text = TestDatabase.POS_DB
            main.xcmdSetDatabase.PerformClick()
            Assert.Contains("Invalid Data", driver.Messages.Last())
            Assert.False(main.txtIPAddress.ReadOnly)

            main.txtIPAddress.Text = TestDatabase.SERVER
            main.xcmdSetDatabase.PerformClick()
            Assert.True(main.txtIPAddress.ReadOnly)
            Assert.True(main.txtDatabaseName.ReadOnly)
            Assert.True(main.grbTransferData.Enabled)
        End Using
        Assert.Contains(">" & TestDatabase.POS_DB & "<", IO.File.ReadAllText(configFile))

        ' A new window started from the saved file connects without any message and points the
        ' shared default connection at the saved database.
        Using driver As New DialogDriver, nextStart As New frmMainExportDataToPMS
            nextStart.Show()
            Assert.Empty(driver.Messages)
            Assert.Equal(TestDatabase.POS_DB, nextStart.txtDatabaseName.Text)
            Assert.True(nextStart.grbTransferData.Enabled)
            Assert.Equal(TestDatabase.POS_DB, GlobalVariable.DefaultConn.Database)
        End Using
    End Sub
End Class
