Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.WebClient
Imports System.Security.Cryptography


Public Class TR64_User

    Private WithEvents downloader As New WebClient
    Private virtualBoxPath As String = "C:\Program Files\Oracle\VirtualBox\VirtualBox.exe"
    Private productId As String = "1234"
    Private webClient As New WebClient
    Private apiUrl As String = "http://fritz.box:49000/tr64desc.xml"

    Public Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer
    Public Declare Sub SetData Lib "..\LIB\UnmgdLib.dll" (ByVal x As Short, <MarshalAs(UnmanagedType.AsAny)> ByVal o As Object)
    Private Declare Function GetDriveType Lib "Kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Long
    Private Declare Function GetLogicalDriveStrings Lib "Kernel32" Alias "GetLogicalDriveStringsA" (ByVal nBufferLength As Long, ByVal lpBuffer As String) As Long


    ''' <summary>
    ''' Divides by 1024 until the value drops below 1024, rounding to two decimals at each step and
    ''' moving up one unit; for example 1536 becomes CLng(153600 / 1024) / 100 = 1.5, giving "1.5
    ''' KB", while anything under 1024, including negatives, stays in bytes.
    ''' </summary>
    Public Function ToFuzzyByteString(bytes As Long) As String
        Dim dblSByte As Double = bytes
        Dim unit() As String = {"{0} bytes", "{0} KB", "{0} MB", "{0} GB", "{0} TB", "{0} PB", "{0} EB"}
        Dim i As Integer = 0
        Do While i < unit.Length AndAlso dblSByte >= 1024
            dblSByte = CLng(100 * dblSByte / 1024) / 100
            i += 1
        Loop

        Return String.Format(unit(i), dblSByte)
    End Function

    Public Function INI_ReadValueFromFile(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String

        ' A buffer of 1024 spaces is passed in, and the count the call returns is used to cut off
        ' the unused padding.
        Dim ret As String = Space(1024)
        Dim i As Integer = INIDatei.GetPrivateProfileString(strSection, strKey, strDefault, ret, ret.Length, strFile)
        Return ret.Substring(0, i)
    End Function

    Private Sub TR64_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each folder gets its own Try so that an error for one that already exists does not skip
        ' the rest; sys-bin is created first because the nested folders need it.
        Try
            MkDir("sys-bin")
        Catch ex As Exception
        End Try

        Try
            MkDir("sys-bin\log")
        Catch ex As Exception
        End Try

        Try
            MkDir("sys-bin\tr064")
        Catch ex As Exception
        End Try

        Try
            MkDir("sys-bin\recovery")
        Catch ex As Exception
        End Try
        Try
            ' Prefills the user name from the TR064 section of token.bin with an empty default; a
            ' read failure is ignored and leaves the box unchanged.
            TR064_User.Text = INI_ReadValueFromFile("TR064", "User", "", ".\sys-bin\tr064\token.bin")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click
        Try
            ' Port, User and Pass all go into the same token.bin file that the form reads on load.
            INIDatei.WritePrivateProfileString("Config", "Port", "49000", ".\sys-bin\tr064\token.bin")

            INIDatei.WritePrivateProfileString("TR064", "User", TR064_User.Text, ".\sys-bin\tr064\token.bin")
            ' The password is kept protected for this user of the computer; Form1 reads it back.
            INIDatei.WritePrivateProfileString("TR064", "Pass", Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(TR064_Passwort.Text), Nothing, DataProtectionScope.CurrentUser)), ".\sys-bin\tr064\token.bin")

            My.Settings.Save()
            ' Runs only if every write succeeded; an exception skips this step and the form stays
            ' open.
            Form1.Show()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
