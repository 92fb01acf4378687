''' <summary>The rules and error paths that the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub IniFile_GivesTheDefaultForWhatIsMissing_AndAWriteReplacesOneKeyOnly()
        RunOnUiThread(Sub()
                          ' Every read goes through Form1's reader with the default "none". The
                          ' first read runs before test.ini exists, so a missing file must give
                          ' the default.
                          Dim read As Func(Of String, String, String) = Function(section, key) New Form1().INI_ReadValueFromFile(section, key, "none", "test.ini")
                          Assert.Equal("none", read("A", "One"))

                          INIDatei.WritePrivateProfileString("A", "One", "1", "test.ini")
                          INIDatei.WritePrivateProfileString("A", "Two", "2", "test.ini")
                          INIDatei.WritePrivateProfileString("B", "One", "b1", "test.ini")
                          ' Rewriting A/One is expected to replace the value in place. One stays
                          ' before Two, section B is untouched, and no spaces surround the "=".
                          INIDatei.WritePrivateProfileString("A", "One", "uno", "test.ini")
                          Assert.Equal({"[A]", "One=uno", "Two=2", "[B]", "One=b1"}, File.ReadAllLines("test.ini").Where(Function(line) line <> ""))
                          Assert.Equal("uno", read("A", "One"))
                          Assert.Equal("b1", read("B", "One"))
                          Assert.Equal("none", read("C", "One"))
                          ' A missing section and a missing key in an existing section both give
                          ' the default.
                          Assert.Equal("none", read("A", "Three"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_WithoutTheRouter_ReportsTheFailedConnection()
        RunOnUiThread(Sub()
                          MakeSysBin()
                          Dim main As New Form1()
                          main.Show()
                          Assert.True(WaitFor(Function() main.DSL_Status.Text = "Fehler: Verbindung zur Fritzbox fehlgeschlagen. {com=TR64desc}"), main.DSL_Status.Text)
                          Assert.Equal(Color.Yellow, main.P2.BackColor)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_WithAFileMissingOnTheRouter_LogsIt_AndStillConnects()
        ' The deleted SCPD file makes its download get a 404. Exactly one log line after the
        ' [Error] header is expected, and the refresh must still report a connection.
        RunOnUiThread(Sub() WithRefreshedMainWindow(Sub(data) File.Delete(Path.Combine(data, "deviceconfigSCPD.xml")),
            Sub(main, data)
                Assert.Equal("Verbunden: TR064.", main.DSL_Status.Text)
                Assert.Equal(Color.LimeGreen, main.P2.BackColor)
                Dim log As String() = File.ReadAllLines("sys-bin/log/Error.log")
                Assert.Equal("[Error]", log(0))
                Assert.EndsWith("=Download=deviceconfigSCPD.xml", Assert.Single(log.Skip(1).Where(Function(line) line <> "")))
            End Sub))
    End Sub

    <Theory>
    <InlineData("TR069FirmwareDownloadDisabled", "Deaktiviert")>
    <InlineData("URL", "N/A")>
    Public Sub Refresh_ShowsTheFirmwareDownloadSetting_OfTheFirstStateVariable(variable As String, shown As String)
        RunOnUiThread(Sub() WithRefreshedMainWindow(
            Sub(data)
                Dim scpd As String = Path.Combine(data, "mgmsrvSCPD.xml")
                ' Only the related state variable of the firmware download setting is renamed. A
                ' disabled variable is expected to show "Deaktiviert", and any other name "N/A".
                File.WriteAllText(scpd, File.ReadAllText(scpd).Replace(">TR069FirmwareDownloadEnabled</relatedStateVariable>", ">" & variable & "</relatedStateVariable>"))
            End Sub,
            Sub(main, data) Assert.Equal(shown, main.MCB1.Text)))
    End Sub

    <Fact>
    Public Sub Refresh_OfADescriptionWithoutMinor_MarksTheLoadAsFailed()
        RunOnUiThread(Sub() WithRefreshedMainWindow(
            Sub(data)
                Dim description As String = Path.Combine(data, "tr64desc.xml")
                ' Removing the Minor element is expected to fail the description load. The version
                ' then shows "0 / 0", while the device name read from the same file is still
                ' shown.
                File.WriteAllText(description, File.ReadAllText(description).Replace("<Minor>7</Minor>", ""))
            End Sub,
            Sub(main, data)
                Assert.Equal("Fehler: {com=TR64desc_load}", main.DSL_Status.Text)
                Assert.Equal(Color.Yellow, main.P2.BackColor)
                Assert.Equal("0 / 0", main.Fritz_Version.Text)
                Assert.Equal("Stand-in DSL Router", main.Fritz_Device.Text)
            End Sub))
    End Sub

    <Fact>
    Public Sub Viewer_WithoutTheFile_SaysSo()
        ' The working folder is new and empty, so there is no cached file. Exactly one message is
        ' expected, and the list stays empty.
        RunOnUiThread(Sub()
                          Dim viewer As New TR64dESC()
                          viewer.Show()
                          Assert.Equal({"Die tr064.xml-Datei wurde nicht gefunden."}, Messages)
                          Assert.Empty(viewer.LB1.Items)
                      End Sub)
    End Sub

End Class
