''' <summary>AutoUpdate.exe run as the login window starts it: Exe|RepositoryUrl|ManifestFile|User, against a file:// repository.</summary>
Public Class AutoUpdateTests

    ''' <summary>
    ''' The invariant culture with a fixed pattern keeps the manifest text independent of the
    ''' machine's culture; for example, New Date(2024, 1, 1) gives "01/01/2024 00:00:00".
    ''' </summary>
    Private Shared Function Stamp(d As Date) As String
        Return d.ToString("dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Copies AutoUpdate.exe into a new installation folder, writes the repository and runs the update there.</summary>
    Private Shared Function RunUpdate(manifestBody As String, prepare As Action(Of String, String)) As String
        ' A new GUID folder per call keeps the tests from sharing files.
        Dim root = Path.Combine(Path.GetTempPath(), "au" & Guid.NewGuid().ToString("N"))
        ' The install folder sits two levels below root, so its parent "site" is inside root;
        ' RefusesAPathOutsideTheFolder checks that parent.
        Dim install = Path.Combine(root, "site", "install")
        Dim repo = Path.Combine(root, "repo")
        Directory.CreateDirectory(install)
        Directory.CreateDirectory(repo)
        Dim exe = GetType(AutoUpdate.FormUpdate).Assembly.Location
        File.Copy(exe, Path.Combine(install, "AutoUpdate.exe"))
        ' prepare runs before Done.exe and the manifest are written, so it only places the local
        ' files in install and the remote files in repo.
        prepare(install, repo)
        ' The program started after the update: a script that ends at once (a missing one is reported in a message box).
        File.WriteAllText(Path.Combine(install, "Done.exe"), "#!/bin/sh" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(install, "Done.exe") & """").WaitForExit()
        ' The body is wrapped in an INSTALLDIR root element; a nested element such as Docs names a
        ' subfolder, as the first test checks.
        File.WriteAllText(Path.Combine(repo, "ServerManifest.xml"), "<INSTALLDIR>" & manifestBody & "</INSTALLDIR>")
        ' The repository URL ends in "/" so that manifest and file names can be appended to it.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(install, "AutoUpdate.exe") & """ ""Done.exe|file://" & repo & "/|ServerManifest.xml|tester""")
        info.UseShellExecute = False
        ' MONO_IOMAP=all makes Mono accept Windows-style separators and case-insensitive paths.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(info)
            ' A 60-second limit stops a hung updater from blocking the run; the process is killed
            ' and the test fails.
            If Not p.WaitForExit(60000) Then
                p.Kill()
                Throw New TimeoutException("AutoUpdate.exe did not finish")
            End If
        End Using
        Return install
    End Function

    <Fact>
    Public Sub TakesMissingNewerVersionAndNewerDateFilesOnly()
        Dim dll = GetType(AutoUpdate.FormUpdate).Assembly.Location
        ' Missing.txt is absent locally, Lib.dll claims a higher version, and Newer.txt's 2030
        ' date beats the local 2020. Older.txt's 2001 and Same.dll's 2000 dates lose to 2020, so
        ' those two are expected to stay.
        Dim body = $"<FileInfo name=""Missing.txt"" version="""" lastmodified=""{Stamp(New Date(2024, 1, 1))}""/>" &
                   $"<FileInfo name=""Lib.dll"" version=""9.0.0.0"" lastmodified=""{Stamp(New Date(2000, 1, 1))}""/>" &
                   $"<FileInfo name=""Same.dll"" version=""1.0.0.0"" lastmodified=""{Stamp(New Date(2000, 1, 1))}""/>" &
                   $"<FileInfo name=""Newer.txt"" version="""" lastmodified=""{Stamp(New Date(2030, 1, 1))}""/>" &
                   $"<FileInfo name=""Older.txt"" version="""" lastmodified=""{Stamp(New Date(2001, 1, 1))}""/>" &
                   $"<Docs><FileInfo name=""Sub.txt"" version="""" lastmodified=""{Stamp(New Date(2024, 1, 1))}""/></Docs>"
        Dim install = RunUpdate(body,
            Sub(inst, repo)
                For Each n In {"Missing.txt", "Lib.dll", "Same.dll", "Newer.txt", "Older.txt"}
                    File.WriteAllText(Path.Combine(repo, n), "remote " & n)
                Next
                Directory.CreateDirectory(Path.Combine(repo, "Docs"))
                File.WriteAllText(Path.Combine(repo, "Docs", "Sub.txt"), "remote Sub.txt")
                File.Copy(dll, Path.Combine(inst, "Lib.dll"))
                File.Copy(dll, Path.Combine(inst, "Same.dll"))
                ' Local copies are dated 2020 so each manifest date falls clearly before or after
                ' them.
                File.SetLastWriteTimeUtc(Path.Combine(inst, "Same.dll"), New Date(2020, 1, 1))
                For Each n In {"Newer.txt", "Older.txt"}
                    File.WriteAllText(Path.Combine(inst, n), "local " & n)
                    File.SetLastWriteTimeUtc(Path.Combine(inst, n), New Date(2020, 1, 1))
                Next
            End Sub)
        Assert.Equal("remote Missing.txt", File.ReadAllText(Path.Combine(install, "Missing.txt")))
        Assert.Equal("remote Lib.dll", File.ReadAllText(Path.Combine(install, "Lib.dll")))
        Assert.Equal("remote Newer.txt", File.ReadAllText(Path.Combine(install, "Newer.txt")))
        ' An updated file takes its manifest date as its write time.
        Assert.Equal(New Date(2030, 1, 1), File.GetLastWriteTimeUtc(Path.Combine(install, "Newer.txt")))
        Assert.Equal("remote Sub.txt", File.ReadAllText(Path.Combine(install, "Docs", "Sub.txt")))
        Assert.Equal("local Older.txt", File.ReadAllText(Path.Combine(install, "Older.txt")))
        Assert.Equal(File.ReadAllBytes(dll), File.ReadAllBytes(Path.Combine(install, "Same.dll")))
        ' The downloaded manifest must not be left in the installation folder.
        Assert.False(File.Exists(Path.Combine(install, "ServerManifest.xml")))
    End Sub

    <Fact>
    Public Sub SkipsACommentAndTakesAShortVersion()
        Dim dll = GetType(AutoUpdate.FormUpdate).Assembly.Location
        ' The comment node must be skipped rather than read as a FileInfo, and the two-part
        ' version "9.0" must still count as newer.
        Dim body = $"<!-- desktop files --><FileInfo name=""Lib.dll"" version=""9.0"" lastmodified=""{Stamp(New Date(2000, 1, 1))}""/>"
        Dim install = RunUpdate(body,
            Sub(inst, repo)
                File.WriteAllText(Path.Combine(repo, "Lib.dll"), "remote Lib.dll")
                File.Copy(dll, Path.Combine(inst, "Lib.dll"))
            End Sub)
        Assert.Equal("remote Lib.dll", File.ReadAllText(Path.Combine(install, "Lib.dll")))
    End Sub

    <Fact>
    Public Sub RefusesAPathOutsideTheFolder()
        ' Resolved against the repository, "../escape.txt" points to root, where prepare puts the
        ' file. Against the install folder it would land in "site", which must stay free of it.
        Dim install = RunUpdate($"<FileInfo name=""../escape.txt"" version="""" lastmodified=""{Stamp(New Date(2024, 1, 1))}""/>",
            Sub(inst, repo) File.WriteAllText(Path.Combine(Directory.GetParent(repo).FullName, "escape.txt"), "x"))
        Assert.False(File.Exists(Path.Combine(Directory.GetParent(install).FullName, "escape.txt")))
    End Sub
End Class
