Imports System.Media
Partial Public Class Form1

    ''' <summary>
    ''' Edits one character at a time in a binary save held in the readfile.hex_j buffer. Selecting
    ''' a character in ListBox2 reloads the save and shows that character's 44-byte record and its
    ''' bit in a shared 56-bit unlock field. Button6 reloads the save again, patches those bytes and
    ''' eight shared item bytes from the controls, writes the whole buffer back and calls
    ''' check_save. Button7 checks the paths and stores them and the two options in Option.ini, and
    ''' Button9 and Button10 only fill the path boxes. Button8 overwrites the save with the embedded
    ''' default, and every read and write targets whatever publicre.save_path holds at that moment.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SkinUI1 As DotNetSkin.SkinUI
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Reads the save into readfile.hex_j. A save that cannot be read shows its error and gives
    ''' False.
    ''' </summary>
    Private Function Save_read() As Boolean
        On Error Resume Next
        readfile.File_read2(0, publicre.save_path)
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
            Return False
        End If
        Return True
    End Function

    '-------------------------------------------------------
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ' Builds the portrait resource name from the 1-based index padded to two digits: index 0
        ' gives "h01" and index 11 gives "h12".
        PictureBox1.Image = My.Resources.ResourceManager.GetObject("h" & CStr(ListBox2.SelectedIndex + 1).PadLeft(2, "0"))

        '----
        Dim os As Integer

        ' Each character's record is 44 bytes past the previous one, so index 2 adds 88 to every
        ' base offset below.
        os = ListBox2.SelectedIndex * 44

        ' Reloads the whole file on every selection, so the boxes show what is on disk and not
        ' edits that Button6 has not saved.
        If Not Save_read() Then Exit Sub

        '--
        TextBox3.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1829") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1828") + os)).PadLeft(2, "0")) + 1
        ' Multi-byte fields are rebuilt with the higher address first, so the byte at the lower
        ' address is least significant. The level pair 1828/1829 is shown plus one, and this
        ' four-byte field joins 1824 to 1827 the same way.
        TextBox14.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1827") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1826") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1825") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1824") + os)).PadLeft(2, "0"))

        ' The eight two-byte stat fields start four bytes apart, from 1804 to 1820, and each is
        ' shown as high byte then low byte.
        TextBox15.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1805") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1804") + os)).PadLeft(2, "0"))
        TextBox16.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1809") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1808") + os)).PadLeft(2, "0"))
        TextBox17.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("180d") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("180c") + os)).PadLeft(2, "0"))
        TextBox18.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1811") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1810") + os)).PadLeft(2, "0"))
        TextBox19.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1815") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1814") + os)).PadLeft(2, "0"))
        TextBox20.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1819") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1818") + os)).PadLeft(2, "0"))

        TextBox21.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("181d") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("181c") + os)).PadLeft(2, "0"))
        TextBox22.Text = readfile.NOC(Hex(readfile.hex_j(readfile.NOC("1821") + os)).PadLeft(2, "0") + Hex(readfile.hex_j(readfile.NOC("1820") + os)).PadLeft(2, "0"))

        '-----
        Dim unlock_bits As String = readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfc"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfb"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfa"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df9"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df8"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df7"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df6"))).PadLeft(8, "0")
        ' unlock_bits puts byte 2dfc first and 2df6 last, so character 0 maps to position 56, the
        ' lowest bit of 2df6. Character 9 maps to position 47, bit 1 of 2df7.
        If Mid(unlock_bits, 56 - ListBox2.SelectedIndex, 1) = "1" Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        ' The eight shared item bytes that Button6 writes back from these combos.
        ComboBox19.SelectedIndex = readfile.hex_j(readfile.NOC("2e12"))
        ComboBox20.SelectedIndex = readfile.hex_j(readfile.NOC("2e13"))
        ComboBox21.SelectedIndex = readfile.hex_j(readfile.NOC("2e14"))
        ComboBox22.SelectedIndex = readfile.hex_j(readfile.NOC("2e15"))
        ComboBox23.SelectedIndex = readfile.hex_j(readfile.NOC("2e16"))
        ComboBox24.SelectedIndex = readfile.hex_j(readfile.NOC("2e17"))
        ComboBox25.SelectedIndex = readfile.hex_j(readfile.NOC("2e18"))
        ComboBox26.SelectedIndex = readfile.hex_j(readfile.NOC("2e19"))
    End Sub

    Private Sub TextBox18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox18.TextChanged

    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' With no character chosen there is no record to write.
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        ' Re-reads the file before patching, so every byte this handler does not set keeps its
        ' value on disk. A save that cannot be read is not written.
        If Not Save_read() Then Exit Sub
        ' The same 44-byte stride as the read path, so writes land in the record that is shown.
        Dim os As Integer = ListBox2.SelectedIndex * 44

        Dim unlock_bit As String
        If CheckBox3.Checked = True Then
            unlock_bit = "1"
        Else
            unlock_bit = "0"
        End If

        Dim unlock_bits As String = readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfc"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfb"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2dfa"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df9"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df8"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df7"))).PadLeft(8, "0") + readfile.DEC_to_BIN(readfile.hex_j(readfile.NOC("2df6"))).PadLeft(8, "0")
        ' After reversing, character n's bit sits at 1-based position n+1. The splice keeps n
        ' characters, inserts the flag and keeps the 55-n that follow, so the length stays 56.
        unlock_bits = StrReverse(unlock_bits)
        unlock_bits = Mid(unlock_bits, 1, ListBox2.SelectedIndex) + unlock_bit + Mid(unlock_bits, ListBox2.SelectedIndex + 2, 55 - ListBox2.SelectedIndex)
        unlock_bits = StrReverse(unlock_bits)
        '-----------
        readfile.hex_j(readfile.NOC("2df6")) = readfile.BIN_to_DEC(Mid(unlock_bits, 49, 8))
        ' Splits the 56-bit string back into eight-bit groups, with the last group going to 2df6,
        ' mirroring the order used to build it.
        readfile.hex_j(readfile.NOC("2df7")) = readfile.BIN_to_DEC(Mid(unlock_bits, 41, 8))
        readfile.hex_j(readfile.NOC("2df8")) = readfile.BIN_to_DEC(Mid(unlock_bits, 33, 8))
        readfile.hex_j(readfile.NOC("2df9")) = readfile.BIN_to_DEC(Mid(unlock_bits, 25, 8))
        readfile.hex_j(readfile.NOC("2dfa")) = readfile.BIN_to_DEC(Mid(unlock_bits, 17, 8))
        readfile.hex_j(readfile.NOC("2dfb")) = readfile.BIN_to_DEC(Mid(unlock_bits, 9, 8))
        readfile.hex_j(readfile.NOC("2dfc")) = readfile.BIN_to_DEC(Mid(unlock_bits, 1, 8))

        '--------------------------------------------------------------------------------
        '任务
        '--
        readfile.hex_j(readfile.NOC("1828") + os) = readfile.NOC(Mid(Hex(Val(TextBox3.Text) - 1).PadLeft(4, "0"), 3, 2))
        ' Stores the shown level minus one. For 100, 99 becomes "0063", which gives low byte "63"
        ' at 1828 and high byte "00" at 1829. A value above 65535 gives more than four hex digits,
        ' and only the first four are split into the two bytes.
        readfile.hex_j(readfile.NOC("1829") + os) = readfile.NOC(Mid(Hex(Val(TextBox3.Text) - 1).PadLeft(4, "0"), 1, 2))
        '--
        readfile.hex_j(readfile.NOC("1824") + os) = readfile.NOC(Mid(Hex(Val(TextBox14.Text)).PadLeft(8, "0"), 7, 2))
        ' The eight padded digits are split into four bytes, with the lowest at 1824.
        readfile.hex_j(readfile.NOC("1825") + os) = readfile.NOC(Mid(Hex(Val(TextBox14.Text)).PadLeft(8, "0"), 5, 2))
        readfile.hex_j(readfile.NOC("1826") + os) = readfile.NOC(Mid(Hex(Val(TextBox14.Text)).PadLeft(8, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1827") + os) = readfile.NOC(Mid(Hex(Val(TextBox14.Text)).PadLeft(8, "0"), 1, 2))

        ' Each stat box follows the same pattern: Val, four hex digits, low pair at the even
        ' offset and high pair at the one after it.
        readfile.hex_j(readfile.NOC("1804") + os) = readfile.NOC(Mid(Hex(Val(TextBox15.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1805") + os) = readfile.NOC(Mid(Hex(Val(TextBox15.Text)).PadLeft(4, "0"), 1, 2))
        '-------------------------------------------------------------------------------------------
        '属性加点

        readfile.hex_j(readfile.NOC("1808") + os) = readfile.NOC(Mid(Hex(Val(TextBox16.Text)).PadLeft(4, "0"), 3, 2))
        ' The same two-byte split as TextBox15, with each field four bytes after the previous one.
        readfile.hex_j(readfile.NOC("1809") + os) = readfile.NOC(Mid(Hex(Val(TextBox16.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("180c") + os) = readfile.NOC(Mid(Hex(Val(TextBox17.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("180d") + os) = readfile.NOC(Mid(Hex(Val(TextBox17.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("1810") + os) = readfile.NOC(Mid(Hex(Val(TextBox18.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1811") + os) = readfile.NOC(Mid(Hex(Val(TextBox18.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("1814") + os) = readfile.NOC(Mid(Hex(Val(TextBox19.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1815") + os) = readfile.NOC(Mid(Hex(Val(TextBox19.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("1818") + os) = readfile.NOC(Mid(Hex(Val(TextBox20.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1819") + os) = readfile.NOC(Mid(Hex(Val(TextBox20.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("181c") + os) = readfile.NOC(Mid(Hex(Val(TextBox21.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("181d") + os) = readfile.NOC(Mid(Hex(Val(TextBox21.Text)).PadLeft(4, "0"), 1, 2))

        readfile.hex_j(readfile.NOC("1820") + os) = readfile.NOC(Mid(Hex(Val(TextBox22.Text)).PadLeft(4, "0"), 3, 2))
        readfile.hex_j(readfile.NOC("1821") + os) = readfile.NOC(Mid(Hex(Val(TextBox22.Text)).PadLeft(4, "0"), 1, 2))
        '-------------------------------------------------------------------------------------------

        readfile.hex_j(readfile.NOC("2e12")) = ComboBox19.SelectedIndex
        ' These item bytes have no record offset, so they are the same for every selected
        ' character, and each stores the combo's SelectedIndex directly.
        readfile.hex_j(readfile.NOC("2e13")) = ComboBox20.SelectedIndex

        readfile.hex_j(readfile.NOC("2e14")) = ComboBox21.SelectedIndex
        readfile.hex_j(readfile.NOC("2e15")) = ComboBox22.SelectedIndex

        readfile.hex_j(readfile.NOC("2e16")) = ComboBox23.SelectedIndex
        readfile.hex_j(readfile.NOC("2e17")) = ComboBox24.SelectedIndex

        readfile.hex_j(readfile.NOC("2e18")) = ComboBox25.SelectedIndex
        readfile.hex_j(readfile.NOC("2e19")) = ComboBox26.SelectedIndex

        ' hex_xie is the buffer that File_Write takes from, so it must be set before the write.
        readfile.hex_xie = readfile.hex_j
        readfile.File_Write(0, UBound(readfile.hex_xie), publicre.save_path)
        ' Runs after the write, so it sees the file as just saved.
        readfile.check_save()
        Dim player As New SoundPlayer()
        player.SoundLocation = publicre.app_path + "sound\click.wav"
        player.Play()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Any failing statement is skipped, so the later settings and the sound still run after an
        ' error.
        On Error Resume Next
        Dim game_p_new As String
        ' Drops one trailing backslash so the marker path below has no doubled separator.
        If Mid(TextBox13.Text, Len(TextBox13.Text), 1) = "\" Then
            game_p_new = Mid(TextBox13.Text, 1, Len(TextBox13.Text) - 1)
        Else
            game_p_new = TextBox13.Text
        End If
        ' Dir returns an empty string when the index file is absent, and the attribute flags let
        ' hidden, system or read-only copies count as found.
        If Dir(game_p_new & "\linkdata\LINKDATA_BNS_TWN.IDX", vbHidden + vbSystem + vbReadOnly) = "" Then
            MsgBox("您输入的游戏路径没有检测到游戏，请重新输入", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Mid(TextBox13.Text, Len(TextBox13.Text), 1) = "\" Then
            publicre.game_path = Mid(TextBox13.Text, 1, Len(TextBox13.Text) - 1)
        Else
            publicre.game_path = TextBox13.Text
        End If
        ' Takes effect only after the game-path check, so a rejected entry keeps the old save path.
        publicre.save_path = TextBox12.Text

        ' All four settings go under one section of Option.ini in the application folder. The two
        ' check states are written as their Boolean text.
        publicre.WritePrivateProfileString("SENGOKU MUSOU 2 TW", "Save_path", publicre.save_path, publicre.app_path & "Option.ini")
        publicre.WritePrivateProfileString("SENGOKU MUSOU 2 TW", "Game_path", publicre.game_path, publicre.app_path & "Option.ini")
        publicre.WritePrivateProfileString("SENGOKU MUSOU 2 TW", "Save_Auto", CheckBox2.Checked, publicre.app_path & "Option.ini")
        publicre.WritePrivateProfileString("SENGOKU MUSOU 2 TW", "Skin", CheckBox11.Checked, publicre.app_path & "Option.ini")

        ' When automatic save location is on, the in-memory save path switches to the documents
        ' folder, while the ini keeps the TextBox12 value written above.
        If CheckBox2.Checked = True Then
            publicre.save_path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\KOEI\" & "SENGOKU MUSOU 2 TW\Savedata\save.dat"
        Else
            publicre.save_path = TextBox12.Text
        End If
        ' Both branches call Show after toggling the skin.
        If CheckBox11.Checked = True Then
            SkinUI1.Active = True
            Me.Show()
        Else
            SkinUI1.Active = False
            Me.Show()
        End If
        ' Sets game_path to the raw box text again, so in memory it keeps any trailing backslash
        ' that the ini value lacks.
        publicre.game_path = TextBox13.Text

        '------
        Dim player As New SoundPlayer()
        player.SoundLocation = publicre.app_path & "sound\click.wav"
        player.Play()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Restores what Button7 stored in Option.ini and sets the paths and the skin as it does.
        If readfile.Boo_FileExist(publicre.app_path & "Option.ini") = True Then
            TextBox12.Text = publicre.GetPrivateProfileString("SENGOKU MUSOU 2 TW", "Save_path", publicre.app_path & "Option.ini")
            TextBox13.Text = publicre.GetPrivateProfileString("SENGOKU MUSOU 2 TW", "Game_path", publicre.app_path & "Option.ini")
            CheckBox2.Checked = publicre.GetPrivateProfileString("SENGOKU MUSOU 2 TW", "Save_Auto", publicre.app_path & "Option.ini")
            CheckBox11.Checked = publicre.GetPrivateProfileString("SENGOKU MUSOU 2 TW", "Skin", publicre.app_path & "Option.ini")
            If CheckBox2.Checked = True Then
                publicre.save_path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\KOEI\" & "SENGOKU MUSOU 2 TW\Savedata\save.dat"
            Else
                publicre.save_path = TextBox12.Text
            End If
            publicre.game_path = TextBox13.Text
            SkinUI1.Active = CheckBox11.Checked
        End If
        tietun.tietu_load()

        ' The combos that store their SelectedIndex as a byte list 0 to 255.
        Dim byte_items(255) As Object
        For i As Integer = 0 To 255
            byte_items(i) = CStr(i)
        Next
        For Each byte_combo As ComboBox In New ComboBox() {ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26}
            byte_combo.Items.AddRange(byte_items)
        Next
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Only fills TextBox12, and Button7 is what makes the chosen file the active save path.
        OpenFileDialog1.Filter = "游戏存档(*.dat)|*.dat"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox12.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Fills TextBox13 only, and Button7 validates the folder later.
        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox13.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        On Error Resume Next
        ' Replaces the buffer with the embedded default save, so no edits from the form are
        ' included.
        readfile.hex_xie = My.Resources.save
        ' Writes to the current save path; a failed write shows its error and plays no sound.
        readfile.File_Write2(0, UBound(readfile.hex_xie) + 1, publicre.save_path)
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim player As New SoundPlayer()
        player.SoundLocation = publicre.app_path & "sound\click.wav"
        player.Play()
    End Sub

    Private Sub TabPage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.Click

    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click

    End Sub
End Class
