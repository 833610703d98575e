Imports System.Diagnostics
Imports System.IO
Imports System.Text

''' <summary>
''' Starts the ShipmentService 4.4 stand-in at the address from App.config, for the account
''' delis01 / secret, and ends it after the tests.
''' </summary>
Public Class StandInFixture
    Implements IDisposable

    Public ReadOnly Process As Process

    Public Sub New()
        Process = BookingTests.Start("ShipmentServiceStub.exe", "delis01 secret")
        If Process.StandardOutput.ReadLine() Is Nothing Then
            Throw New InvalidOperationException("The stand-in ended: " & Process.StandardError.ReadToEnd())
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Kill()
    End Sub
End Class

''' <summary>
''' Runs the built FenmeTo.exe as its own process, as a user does, on a new folder.
''' </summary>
Public Class BookingTests
    Implements IClassFixture(Of StandInFixture)

    Private Shared ReadOnly Win1252 As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>
    ''' The file has 29 lines. The first and last match the fixture's account, "secret" and
    ''' "delis01". The tests replace index 0 to get a refused login and index 5 to get a bad weight,
    ''' and the label test looks for index 5's value.
    ''' </summary>
    Private Shared ReadOnly Parcel As String() = {
        "secret", "4711", "1", "4711", "0163", "1234",
        "Müller Versand GmbH", "Hauptstraße 1", "DE", "10115", "Berlin", "030123456",
        "Jürgen Böhm", "Gartenweg 5", "DE", "80331", "München", "089654321",
        "20261217", "0800", "1600",
        "Lager Süd", "Industriestr. 9", "DE", "70173", "Stuttgart", "0711999",
        "juergen@example.com", "delis01"}

    Public Shared Function Start(ByVal exe As String, ByVal arguments As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        ' Lets Mono resolve paths that differ in case or use backslashes.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ''' <summary>
    ''' Writes the lines as DPD_Paketdaten.txt in Windows-1252 into a new folder, runs the tool
    ''' on it and returns its exit code.
    ''' </summary>
    Private Shared Function RunTool(ByVal lines As String(), ByVal folder As String) As Integer
        Directory.CreateDirectory(folder)
        ' Written in the code page the label test also decodes with.
        File.WriteAllLines(Path.Combine(folder, "DPD_Paketdaten.txt"), lines, Win1252)
        Using tool As Process = Start("FenmeTo.exe", """" & folder & """")
            ' Reading output to the end before waiting keeps a full redirected pipe from blocking
            ' the tool.
            tool.StandardOutput.ReadToEnd()
            Assert.True(tool.WaitForExit(60000), "FenmeTo.exe did not end")
            Return tool.ExitCode
        End Using
    End Function

    Private Shared Function NewFolder() As String
        ' Format N gives 32 hex digits without hyphens, so every call names a new folder.
        Return Path.Combine(Path.GetTempPath(), "FenmeTo-" & Guid.NewGuid().ToString("N"))
    End Function

    <Fact>
    Public Sub BooksTheParcelAndWritesTheLabel()
        Dim folder As String = NewFolder()

        Assert.Equal(0, RunTool(Parcel, folder))

        Dim label As String = Win1252.GetString(File.ReadAllBytes(Path.Combine(folder, "DPD_PDF.pdf")))
        Assert.StartsWith("%PDF-", label)
        Assert.Contains("Jürgen Böhm", label)
        Assert.Contains("1234", label)
    End Sub

    <Fact>
    Public Sub RefusedLoginFailsAndKeepsTheOldLabel()
        Dim folder As String = NewFolder()
        Dim lines As String() = CType(Parcel.Clone(), String())
        lines(0) = "wrong"
        Directory.CreateDirectory(folder)
        ' A file is put there first so the test can see that a failed run leaves it unchanged.
        File.WriteAllText(Path.Combine(folder, "DPD_PDF.pdf"), "earlier label")

        Assert.Equal(1, RunTool(lines, folder))

        Assert.Equal("earlier label", File.ReadAllText(Path.Combine(folder, "DPD_PDF.pdf")))
    End Sub

    <Fact>
    Public Sub InputErrorsStopTheToolWithoutALabel()
        Dim shortFile As String = NewFolder()
        ' Take(28) drops the last line, so the file is one line short.
        Assert.NotEqual(0, RunTool(Parcel.Take(28).ToArray(), shortFile))
        Assert.False(File.Exists(Path.Combine(shortFile, "DPD_PDF.pdf")))

        Dim badWeight As String = NewFolder()
        Dim lines As String() = CType(Parcel.Clone(), String())
        lines(5) = "2.5"
        Assert.NotEqual(0, RunTool(lines, badWeight))
        Assert.False(File.Exists(Path.Combine(badWeight, "DPD_PDF.pdf")))
    End Sub
End Class
