''' <summary>
''' Checks the settings round trip between Form1 and Option.ini in the application folder: loading
''' the form restores the boxes, the check states, the skin and the shared paths, Button7 validates
''' and writes them back, and the INI writer edits only the keys it is given. The tests that use the
''' real Option.ini delete it in Finally, so no settings carry over into later runs.
''' </summary>
Public Class SettingsTests
    Const Section As String = "SENGOKU MUSOU 2 TW"

    <Fact>
    Public Sub StartRestoresTheSettingsFromOptionIni()
        Dim ini As String = publicre.app_path & "Option.ini"
        Dim documents_save As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\KOEI\SENGOKU MUSOU 2 TW\Savedata\save.dat"
        Try
            ' Both values are tried because True makes Form1_Load replace save_path with the
            ' documents-folder save, while False keeps the Save_path value.
            For Each save_auto As Boolean In {False, True}
                IO.File.WriteAllLines(ini, {"[" & Section & "]", "Save_path=C:\s\save.dat", "Game_path=D:\game", "Save_Auto=" & save_auto, "Skin=True"})
                Using form As New Form1()
                    form.Show()
                    Assert.Equal("C:\s\save.dat", form.TextBox12.Text)
                    Assert.Equal("D:\game", form.TextBox13.Text)
                    Assert.Equal(save_auto, form.CheckBox2.Checked)
                    Assert.True(form.CheckBox11.Checked)
                    Assert.True(form.SkinUI1.Active)
                    Assert.Equal(If(save_auto, documents_save, "C:\s\save.dat"), publicre.save_path)
                    Assert.Equal("D:\game", publicre.game_path)
                End Using
            Next
        Finally
            IO.File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub SavingTheSettingsStoresThemAndSetsThePaths()
        Dim game As String = NewGame(TestFiles.Bak())
        Dim ini As String = publicre.app_path & "Option.ini"
        Using form As Form1 = OpenForm()
            Try
                form.TabControl1.SelectedTab = form.TabPage6
                form.TextBox12.Text = "C:\s\save.dat"
                ' Button7 stores nothing unless this folder passes its index-file check. The
                ' trailing backslash shows that the ini gets the path without it, while game_path
                ' in memory keeps it, because Button7 sets it again from the raw text.
                form.TextBox13.Text = game & "\"
                form.CheckBox11.Checked = True
                form.Button7.PerformClick()

                Assert.Equal("C:\s\save.dat", publicre.GetPrivateProfileString(Section, "Save_path", ini))
                Assert.Equal(game, publicre.GetPrivateProfileString(Section, "Game_path", ini))
                ' CheckBox2 stays unchecked, so Save_Auto is stored as "False" and save_path stays
                ' TextBox12's text.
                Assert.Equal("False", publicre.GetPrivateProfileString(Section, "Save_Auto", ini))
                Assert.Equal("True", publicre.GetPrivateProfileString(Section, "Skin", ini))
                Assert.Equal("C:\s\save.dat", publicre.save_path)
                Assert.Equal(game & "\", publicre.game_path)
                Assert.True(form.SkinUI1.Active)
            Finally
                IO.File.Delete(ini)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub IniWriterReplacesOrAddsOnlyTheKeysLine()
        Dim ini As String = IO.Path.Combine(NewFolder(), "Option.ini")
        IO.File.WriteAllLines(ini, {"; note", "[A]", "Key=1", "Other=2", "", "[B]", "key = 3"})
        ' "key = 3" matches "Key" with case ignored and is replaced whole by "Key=4".
        publicre.WritePrivateProfileString("B", "Key", "4", ini)
        ' New goes right after Other, section A's last non-blank line, and ahead of the blank
        ' line.
        publicre.WritePrivateProfileString("A", "New", "5", ini)
        ' Section C is missing, so its header and key are added at the end.
        publicre.WritePrivateProfileString("C", "Key", "6", ini)

        Assert.Equal({"; note", "[A]", "Key=1", "Other=2", "New=5", "", "[B]", "Key=4", "[C]", "Key=6"}, IO.File.ReadAllLines(ini))
        ' Other exists only in section A, so the lookup in B gives "".
        Assert.Equal("", publicre.GetPrivateProfileString("B", "Other", ini))
    End Sub
End Class
