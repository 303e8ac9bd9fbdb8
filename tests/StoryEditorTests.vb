''' <summary>
''' Tests Form1 end to end: each test writes a zero-filled save with chosen bytes in character 8's
''' record (offset Os), points publicre.save_path and publicre.game_path at temporary files, and
''' selects the character in ComboBox1. Selecting loads the record and index entries into the
''' controls, and Button2 writes them back. The paths must be set before ComboBox1 is changed, since
''' selecting reads both files. The last test checks the helpers that parse hexadecimal and binary
''' text.
''' </summary>
Public Class StoryEditorTests
    ''' <summary>
    ''' With ComboBox1 at index 8 the form reads the fields at this offset, 1888 bytes into the
    ''' save.
    ''' </summary>
    Const Os As Integer = 8 * 236

    ''' <summary>Character 8's game index entries are bak.IDX's scenario 20, branch 5 and item 9.</summary>
    Private Shared Function Index() As Byte()
        Dim bak_idx() As Byte = TestFiles.Bak()
        Dim game_idx() As Byte = CType(bak_idx.Clone(), Byte())
        ' The 80-byte table at 0x1B40 gets bak.IDX's entry 20 in slot 8, so ComboBox2 should show
        ' 20.
        Array.Copy(bak_idx, &H1B40 + 20 * 80, game_idx, &H1B40 + 8 * 80, 80)
        Array.Copy(bak_idx, &H2E20 + 5 * 32, game_idx, &H2E20 + 8 * 32, 32)
        ' The 128-byte entries start 64 bytes after their slot: slot 9 is copied from 0x33F0 +
        ' 1152 + 64 into slot 8.
        Array.Copy(bak_idx, &H33F0 + 9 * 128 + 64, game_idx, &H33F0 + 8 * 128 + 64, 128)
        Return game_idx
    End Function

    Private Shared Sub AssertChosenEntries(ByVal form As Form1)
        Assert.Equal(20, form.ComboBox2.SelectedIndex)
        Assert.Equal(5, form.ComboBox3.SelectedIndex)
        Assert.Equal(9, form.ComboBox5.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SelectingACharacterShowsItsRecordAndEntries()
        Dim save(SaveLength - 1) As Byte
        ' Little-endian 0x2710 is 10000, which TextBox1 shows.
        save(&H2C + Os) = &H10 : save(&H2D + Os) = &H27
        ' The stored value is 5 + 256 = 261, and TextBox2 shows one more, 262.
        save(48 + Os) = 5 : save(49 + Os) = 1
        For k As Integer = 0 To 7
            ' Pair k holds 256 + k + 1, which its text box shows unchanged.
            save(12 + 4 * k + Os) = k + 1 : save(13 + 4 * k + Os) = 1
        Next
        For n As Integer = 0 To 39
            ' Byte n of the 40 goes to row n mod 10, cell 2 * (n \ 10) + 1, so byte 23 is row 3,
            ' cell 5.
            save(205 + n + Os) = n + 1
        Next
        save(&H214D) = 1
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(save)
            publicre.game_path = NewGame(Index())
            form.ComboBox1.SelectedIndex = 8

            Assert.Equal("10000", form.TextBox1.Text)
            Assert.Equal("262", form.TextBox2.Text)
            Dim boxes() As TextBox = {form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7, form.TextBox8, form.TextBox9, form.TextBox10, form.TextBox11}
            For k As Integer = 0 To 7
                Assert.Equal(CStr(256 + k + 1), boxes(k).Text)
            Next
            For j As Integer = 0 To 3
                For i As Integer = 0 To 9
                    Assert.Equal(CByte(1 + i + j * 10), form.DataGridView1.Rows(i).Cells(j * 2 + 1).Value)
                Next
            Next
            Assert.True(form.CheckBox1.Checked)
            AssertChosenEntries(form)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAUnitShowsItsNineteenBytes()
        Dim save(SaveLength - 1) As Byte
        Dim unit As Integer = &H34 + 3 * 19 + Os
        ' The first unit byte packs two choices: 22 gives ComboBox7 index 22 \ 4 = 5 and ComboBox8
        ' index 22 mod 4 = 2.
        save(unit) = 5 * 4 + 2
        For k As Integer = 1 To 18
            save(unit + k) = 100 + k
        Next
        save(&H34 + 4 * 19 + Os) = &H7F
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(save)
            publicre.game_path = NewGame(TestFiles.Bak())
            form.ComboBox1.SelectedIndex = 8
            form.ComboBox6.SelectedIndex = 3

            Assert.Equal(5, form.ComboBox7.SelectedIndex)
            Assert.Equal(2, form.ComboBox8.SelectedIndex)
            Dim combos() As ComboBox = {form.ComboBox9, form.ComboBox10, form.ComboBox11, form.ComboBox12, form.ComboBox13, form.ComboBox15, form.ComboBox16, form.ComboBox17, form.ComboBox18}
            ' Unit bytes 1 to 9 pick the combo indexes and bytes 10 to 18 become text, with
            ' TextBox23 taking byte 18.
            For k As Integer = 0 To 8
                Assert.Equal(101 + k, combos(k).SelectedIndex)
            Next
            Dim boxes() As TextBox = {form.TextBox24, form.TextBox25, form.TextBox26, form.TextBox27, form.TextBox28, form.TextBox29, form.TextBox30, form.TextBox31, form.TextBox23}
            For k As Integer = 0 To 8
                Assert.Equal(CStr(110 + k), boxes(k).Text)
            Next

            form.ComboBox6.SelectedIndex = 4
            ' Unit 4's first byte, 0x7F, is expected to show as index 28.
            Assert.Equal(28, form.ComboBox7.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub WritingStoresTheFieldsAndCopiesTheChosenEntries()
        Dim game As String = NewGame(TestFiles.Bak())
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(New Byte(SaveLength - 1) {})
            publicre.game_path = game
            ' With no character chosen, clicking Write leaves the all-zero save untouched.
            form.Button2.PerformClick()
            Assert.Equal(New Byte(SaveLength - 1) {}, IO.File.ReadAllBytes(publicre.save_path))

            form.ComboBox1.SelectedIndex = 8
            form.ComboBox6.SelectedIndex = 2
            form.TextBox1.Text = "70000"
            form.TextBox2.Text = "260"
            form.TextBox11.Text = "300"
            form.DataGridView1.Rows(3).Cells(5).Value = "77"
            form.CheckBox1.Checked = True
            form.ComboBox7.SelectedIndex = 5
            form.ComboBox8.SelectedIndex = 2
            form.ComboBox18.SelectedIndex = 200
            form.TextBox23.Text = "9"
            form.ComboBox2.SelectedIndex = 20
            form.ComboBox3.SelectedIndex = 5
            form.ComboBox5.SelectedIndex = 9
            form.Button2.PerformClick()

            Dim save() As Byte = IO.File.ReadAllBytes(publicre.save_path)
            ' 70000 is 0x11170, which is stored as four little-endian bytes.
            Assert.Equal(New Byte() {&H70, &H11, 1, 0}, save.Skip(&H2C + Os).Take(4).ToArray())
            ' Writing subtracts the one that reading added: "260" becomes 259, or 3 + 256.
            Assert.Equal(New Byte() {3, 1}, save.Skip(48 + Os).Take(2).ToArray())
            Assert.Equal(New Byte() {&H2C, 1}, save.Skip(40 + Os).Take(2).ToArray())
            ' Row 3, cell 5 maps back to byte 205 + 23.
            Assert.Equal(77, save(205 + 3 + 20 + Os))
            Assert.Equal(1, save(&H214D))
            Dim unit As Integer = &H34 + 2 * 19 + Os
            Assert.Equal(22, save(unit))
            Assert.Equal(200, save(unit + 9))
            Assert.Equal(9, save(unit + 18))
            ' Writing also stores the checksum over the bytes before it.
            AssertChecksum(save)

            Dim bak_idx() As Byte = TestFiles.Bak()
            Dim game_idx() As Byte = IO.File.ReadAllBytes(IndexPath(game))
            ' The chosen scenario and item entries are copied from bak.IDX into character 8's
            ' slots in the game index.
            Assert.Equal(bak_idx.Skip(&H1B40 + 20 * 80).Take(80), game_idx.Skip(&H1B40 + 8 * 80).Take(80))
            Assert.Equal(bak_idx.Skip(&H33F0 + 9 * 128 + 64).Take(128), game_idx.Skip(&H33F0 + 8 * 128 + 64).Take(128))

            ' Switching away and back makes the form reload the entries from the written files.
            form.ComboBox1.SelectedIndex = 0
            form.ComboBox1.SelectedIndex = 8
            AssertChosenEntries(form)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingSaveShowsItsErrorAndIsNotWritten()
        Using form As Form1 = OpenForm()
            publicre.save_path = IO.Path.Combine(NewFolder(), "save.dat")
            form.ComboBox1.SelectedIndex = 8
            ' With no save file, Write shows a message and creates no file.
            Assert.True(ShowsMessage(Sub() form.Button2.PerformClick()))
            Assert.False(IO.File.Exists(publicre.save_path))
        End Using
    End Sub

    <Fact>
    Public Sub NumberRules()
        ' NOC reads hexadecimal text in either letter case.
        Assert.Equal(16.0, readfile.NOC("10"))
        Assert.Equal(255.0, readfile.NOC("FF"))
        Assert.Equal(171.0, readfile.NOC("ab"))
        Assert.Equal("0", readfile.DEC_to_BIN(0))
        Assert.Equal("110", readfile.DEC_to_BIN(6))
        ' A negative number gives empty text, and empty binary text reads as 0.
        Assert.Equal("", readfile.DEC_to_BIN(-1))
        Assert.Equal(6L, readfile.BIN_to_DEC("110"))
        Assert.Equal(0L, readfile.BIN_to_DEC(""))
    End Sub
End Class
