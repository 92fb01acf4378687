''' <summary>One test for each job of the program, driven through its forms.</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_CreatesTheSysBinFolders_AndShowsTheSavedUser()
        RunOnUiThread(Sub()
                          Dim login As New TR64_User()
                          login.Show()
                          For Each folder In {"sys-bin", "sys-bin/log", "sys-bin/tr064", "sys-bin/recovery"}
                              Assert.True(Directory.Exists(folder), folder)
                          Next
                          Assert.Equal("", login.TR064_User.Text)
                          login.Close()

                          ' The token file is written in INI form with LF line endings, and it
                          ' sits between two login windows, so the second window's user name can
                          ' only have come from this file.
                          File.WriteAllText("sys-bin/tr064/token.bin", "[TR064]" & vbLf & "User=alice" & vbLf)
                          Dim nextStart As New TR64_User()
                          nextStart.Show()
                          Assert.Equal("alice", nextStart.TR064_User.Text)
                      End Sub)
    End Sub

    ''' <summary>
    ''' A semicolon can start a comment in INI files. The test expects the password to survive the
    ''' round trip anyway, because it is stored only as Base64 of protected bytes.
    ''' </summary>
    <Fact>
    Public Sub Login_SavesUserAndPassword_AndOpensTheMainWindow()
        RunOnUiThread(Sub()
                          Dim login As New TR64_User()
                          login.Show()
                          login.TR064_User.Text = "admin"
                          login.TR064_Passwort.Text = "pass;word"
                          login.MetroButton1.PerformClick()

                          ' A successful login is expected to dispose the login window and leave
                          ' exactly one Form1 open.
                          Assert.True(login.IsDisposed)
                          Dim main As Form1 = Assert.Single(Application.OpenForms.OfType(Of Form1)())
                          ' Blank lines are dropped because the INI writer may put them between
                          ' sections. The Config section with the port is expected before the
                          ' TR064 section.
                          Dim lines As String() = File.ReadAllLines("sys-bin/tr064/token.bin").Where(Function(line) line <> "").ToArray()
                          Assert.Equal({"[Config]", "Port=49000", "[TR064]", "User=admin"}, lines.Take(4))
                          ' The password is kept protected for this user, and the main window reads it back.
                          Dim pass As String = Assert.Single(lines.Skip(4)).Substring("Pass=".Length)
                          Assert.DoesNotContain("pass;word", pass)
                          ' The stored value is unprotected with CurrentUser scope and no extra
                          ' entropy, so it decodes only for the user who ran the login.
                          Assert.Equal("pass;word", Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(pass), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser)))
                          Assert.True(WaitFor(Function() main.DSL_Status.Text = "Fehler: Verbindung zur Fritzbox fehlgeschlagen. {com=TR64desc}"), main.DSL_Status.Text)
                          ' The private webClient field is read by reflection. Its credentials
                          ' must hold the plain password that was read back from the token file.
                          Dim client As Net.WebClient = GetType(Form1).GetField("webClient", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
                          Assert.Equal("pass;word", CType(client.Credentials, Net.NetworkCredential).Password)
                      End Sub)
    End Sub

    ''' <summary>
    ''' Form1 is shown here without the login window, so the sys-bin folders that the login window
    ''' would create are made first.
    ''' </summary>
    <Fact>
    Public Sub MainWindowLoad_ShowsTheVersion_AndWritesTheFirmwareFile()
        RunOnUiThread(Sub()
                          MakeSysBin()
                          Dim main As New Form1()
                          main.Show()
                          Dim version As String = GetType(Form1).Assembly.GetName().Version.ToString()
                          Assert.Equal("Version: " & version, main.App_Version.Text)
                          ' The firmware file is expected to hold exactly these three lines, and
                          ' the version is taken from the assembly as the label is.
                          Assert.Equal({"[Firmware]", "Device=FritzDSL", "Version=" & version}, File.ReadAllLines("sys-bin/Firmware.bin"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_ShowsTheRoutersData_AtStartAndOnBothAktualisierenButtons()
        RunOnUiThread(Sub() WithRefreshedMainWindow(Nothing,
            Sub(main, data)
                ' Each refresh that reaches the router is expected to show one message box. So the
                ' count of answered boxes is 1 after start, 2 after MB1 and 3 after MB2.
                Assert.Equal({"Manufacturer: Example Networks Ltd."}, Messages)
                Assert.Equal(Color.LimeGreen, main.P2.BackColor)
                Assert.Equal("Verbunden: TR064.", main.DSL_Status.Text)
                Assert.Equal("Stand-in DSL Router", main.Fritz_Device.Text)
                Assert.Equal("1.07.42" & vbCrLf & "(7.42)" & vbCrLf, main.Fritz_Version.Text)
                Assert.Equal("100742", main.MCB3.Text)
                Assert.Equal("EXN-0001-4711", main.MCB4.Text)
                Assert.Equal("Aktiviert", main.MCB1.Text)
                Assert.Equal("Aktiviert", main.MCB2.Text)
                Assert.Equal("Name: Internet" & Environment.NewLine & "Status: Connected", main.DSL_Modem.Text)
                ' Ordinal ordering makes the comparison independent of the order in which the file
                ' system lists the cached files.
                Assert.Equal({"deviceconfigSCPD.xml", "deviceinfoSCPD.xml", "lanconfigsecuritySCPD.xml", "layer3forwardingSCPD.xml", "mgmsrvSCPD.xml", "tr64desc.xml", "x_myfritzSCPD.xml"},
                             Directory.GetFiles("sys-bin/tr064").Select(Function(file) Path.GetFileName(file)).OrderBy(Function(name) name, StringComparer.Ordinal))

                Dim description As String = Path.Combine(data, "tr64desc.xml")
                File.WriteAllText(description, File.ReadAllText(description).Replace("Stand-in DSL Router", "Renamed Router"))
                main.MB1.PerformClick()
                ' The new name can show before the TR-069 step has answered. Waiting for both
                ' keeps the next assertions from running during the refresh.
                Assert.True(WaitFor(Function() main.Fritz_Device.Text = "Renamed Router" AndAlso RefreshEnded(main)), main.DSL_Status.Text)
                Assert.Equal(2, Messages.Count)
                Assert.Equal("Verbunden: TR064.", main.DSL_Status.Text)

                File.WriteAllText(description, File.ReadAllText(description).Replace("Renamed Router", "DSL Tab Router"))
                ' The DSL tab is selected first so that MB2 is shown when it is clicked.
                main.MTC1.SelectedTab = main.TabPage2
                main.MB2.PerformClick()
                Assert.True(WaitFor(Function() main.Fritz_Device.Text = "DSL Tab Router" AndAlso RefreshEnded(main)), main.DSL_Status.Text)
                Assert.Equal(3, Messages.Count)
            End Sub))
    End Sub

    <Fact>
    Public Sub Spektrum_ShowsNewDbValues_AfterARefresh()
        RunOnUiThread(Sub() WithRefreshedMainWindow(Nothing,
            Sub(main, data)
                Dim seen As New HashSet(Of Integer)
                Assert.True(WaitFor(Function()
                                        ' A zero value is skipped as not yet set. Each later value
                                        ' must lie in range and match its label, and the wait ends
                                        ' once two different values have been seen.
                                        If main.MTP1.Value = 0 Then Return False
                                        Assert.InRange(main.MTP1.Value, 1, 98)
                                        Assert.Equal("db: " & main.MTP1.Value, main.db1.Text)
                                        seen.Add(main.MTP1.Value)
                                        Return seen.Count = 2
                                    End Function))
            End Sub))
    End Sub

    <Fact>
    Public Sub Viewer_ListsEveryParameterOfTheCachedFile_AndZurueckClosesIt()
        RunOnUiThread(Sub()
                          MakeSysBin()
                          ' The second Parameter is nested inside a list element, so the viewer is
                          ' expected to find parameters at any depth. Each one is shown as name, "
                          ' = ", value.
                          File.WriteAllText("sys-bin/tr064/tr64desc.xml", "<root><Parameter><Name>A.B</Name><Value>1</Value></Parameter>" &
                                            "<list><Parameter><Name>C</Name><Value>two</Value></Parameter></list></root>")
                          Dim viewer As New TR64dESC()
                          viewer.Show()
                          Assert.Equal({"A.B = 1", "C = two"}, viewer.LB1.Items.Cast(Of String)())
                          viewer.MetroButton1.PerformClick()
                          Assert.True(viewer.IsDisposed)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ToFuzzyByteString_ShowsBytesInTheLargestUnit()
        RunOnUiThread(Sub()
                          ' The invariant culture fixes the decimal point, so 1536 bytes, which is
                          ' 1536 / 1024 = 1.5 KB, is written as "1.5 KB". 500 stays below one KB
                          ' and is shown in bytes.
                          Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                          ' The three forms each have their own ToFuzzyByteString, and all are
                          ' expected to give the same text.
                          Dim forms As Func(Of Long, String)() = {AddressOf New Form1().ToFuzzyByteString, AddressOf New TR64_User().ToFuzzyByteString, AddressOf New TR64dESC().ToFuzzyByteString}
                          For Each toFuzzy In forms
                              Assert.Equal("1.5 KB", toFuzzy(1536))
                              Assert.Equal("500 bytes", toFuzzy(500))
                          Next
                      End Sub)
    End Sub

End Class
