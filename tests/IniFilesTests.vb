''' <summary>
''' Checks IniFiles against temporary files: lookups that ignore case, defaults, and how Yaz edits
''' the lines.
''' </summary>
Public Class IniFilesTests

    Private Shared Function NewFile(ByVal Content As String) As String
        Dim Name As String = Path.GetTempFileName()
        File.WriteAllText(Name, Content)
        Return Name
    End Function

    <Fact>
    Public Sub GetirMatchesWithoutCaseAndGivesTheDefaultForAMissingFileSectionOrKey()
        Dim Ini As New CaldeDex.IniFiles(NewFile("[Menu]" & vbLf & "MenuAdd = Add" & vbLf & "[Other]" & vbLf & "MenuExit=Exit" & vbLf))
        ' Case differs in both section and key, and the spaces around "=" are trimmed from " Add".
        Assert.Equal("Add", Ini.Getir("menu", "MENUADD", "none"))
        ' MenuExit exists only under [Other], so [Menu] gives the default.
        Assert.Equal("none", Ini.Getir("Menu", "MenuExit", "none"))
        Assert.Equal("none", Ini.Getir("Status", "MenuAdd", "none"))
        Assert.Equal("none", New CaldeDex.IniFiles(Path.Combine(Path.GetTempPath(), "missing-caldedex.ini")).Getir("Menu", "MenuAdd", "none"))
    End Sub

    <Fact>
    Public Sub YazReplacesOneKeyKeepsTheRestAndAddsAMissingKeySectionOrFile()
        Dim Name As String = NewFile("; languages" & vbLf & "[Menu]" & vbLf & "MevcutDil=English" & vbLf & "Other=1" & vbLf & vbLf & "[Last]" & vbLf & "Key=2" & vbLf)
        Dim Ini As New CaldeDex.IniFiles(Name)
        Ini.Yaz("MENU", "mevcutdil", "German")
        Ini.Yaz("Menu", "New", "3")
        Ini.Yaz("Added", "Key", "4")
        ' The key is rewritten with Yaz's spelling, New goes after Other=1 but before the blank
        ' line, and [Added] is appended at the end.
        Assert.Equal({"; languages", "[Menu]", "mevcutdil=German", "Other=1", "New=3", "", "[Last]", "Key=2", "[Added]", "Key=4"}, File.ReadAllLines(Name))

        File.Delete(Name)
        ' Yaz on a deleted file creates it.
        Ini.Yaz("Menu", "MevcutDil", "Turkish")
        Assert.Equal("Turkish", Ini.Getir("Menu", "MevcutDil", ""))
    End Sub

End Class
