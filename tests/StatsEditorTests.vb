''' <summary>
''' Drives the character page against saves built in memory: selecting character 9 decodes its
''' record and the shared bytes, Button6 encodes them back and Button8 writes the default save.
''' Record is character 9's offset, 9 × 44 = 396. save_path is set before each selection or click
''' because every handler uses whatever path it holds at that moment.
''' </summary>
Public Class StatsEditorTests
    Const Record As Integer = 9 * 44

    <Fact>
    Public Sub SelectingACharacterShowsItsStatsAndTheItemBytes()
        Dim save(SaveLength - 1) As Byte
        ' 0x0104 = 260, shown plus one as "261".
        save(&H1828 + Record) = 4 : save(&H1829 + Record) = 1
        ' Read with the higher address first, these give 0x011170 = 70000.
        save(&H1824 + Record) = &H70 : save(&H1825 + Record) = &H11 : save(&H1826 + Record) = 1
        For k As Integer = 0 To 7
            ' Field k gets low byte k+1 and high byte 2, so it shows 2 × 256 + k + 1.
            save(&H1804 + 4 * k + Record) = k + 1 : save(&H1805 + 4 * k + Record) = 2
        Next
        ' Bit 1 of 2df7 is character 9's unlock bit.
        save(&H2DF7) = 2
        For k As Integer = 0 To 7
            save(&H2E12 + k) = 10 + k
        Next
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(save)
            form.ListBox2.SelectedIndex = 9

            Assert.IsType(Of System.Drawing.Bitmap)(form.PictureBox1.Image)
            Assert.Equal("261", form.TextBox3.Text)
            Assert.Equal("70000", form.TextBox14.Text)
            Dim boxes() As TextBox = {form.TextBox15, form.TextBox16, form.TextBox17, form.TextBox18, form.TextBox19, form.TextBox20, form.TextBox21, form.TextBox22}
            For k As Integer = 0 To 7
                Assert.Equal(CStr(512 + k + 1), boxes(k).Text)
            Next
            Assert.True(form.CheckBox3.Checked)
            Dim combos() As ComboBox = {form.ComboBox19, form.ComboBox20, form.ComboBox21, form.ComboBox22, form.ComboBox23, form.ComboBox24, form.ComboBox25, form.ComboBox26}
            For k As Integer = 0 To 7
                Assert.Equal(10 + k, combos(k).SelectedIndex)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WritingStoresTheStatsAndTheItemBytes()
        Dim save(SaveLength - 1) As Byte
        save(&H2E19) = 40
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(save)
            form.TabControl1.SelectedTab = form.TabPage5
            ' With no character selected Button6 exits early, so the file must come back
            ' unchanged.
            form.Button6.PerformClick()
            Assert.Equal(save, IO.File.ReadAllBytes(publicre.save_path))

            form.ListBox2.SelectedIndex = 9
            form.TextBox3.Text = "100"
            form.TextBox14.Text = "70000"
            form.TextBox22.Text = "300"
            form.CheckBox3.Checked = True
            form.ComboBox19.SelectedIndex = 7
            form.Button6.PerformClick()

            save = IO.File.ReadAllBytes(publicre.save_path)
            ' 100 is stored minus one: 99 = 0x0063, low byte first.
            Assert.Equal(New Byte() {99, 0}, save.Skip(&H1828 + Record).Take(2).ToArray())
            Assert.Equal(New Byte() {&H70, &H11, 1, 0}, save.Skip(&H1824 + Record).Take(4).ToArray())
            ' 300 = 0x012C, so 0x2C at 1820 and 1 at 1821.
            Assert.Equal(New Byte() {&H2C, 1}, save.Skip(&H1820 + Record).Take(2).ToArray())
            ' Checking CheckBox3 for character 9 sets bit 1 of 2df7, giving 2.
            Assert.Equal(2, save(&H2DF7))
            Assert.Equal(7, save(&H2E12))
            ' ComboBox26 was filled from 2e19 on selection and left alone, so 40 is written back.
            Assert.Equal(40, save(&H2E19))
            AssertChecksum(save)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingSaveShowsItsErrorAndIsNotWritten()
        Using form As Form1 = OpenForm()
            publicre.save_path = IO.Path.Combine(NewFolder(), "save.dat")
            form.TabControl1.SelectedTab = form.TabPage5
            ' Both the selection and Button6 must show Save_read's error, and Button6 stops before
            ' writing, so no file appears.
            Assert.True(ShowsMessage(Sub() form.ListBox2.SelectedIndex = 9))
            Assert.True(ShowsMessage(Sub() form.Button6.PerformClick()))
            Assert.False(IO.File.Exists(publicre.save_path))
        End Using
    End Sub

    <Fact>
    Public Sub DefaultSaveIsWrittenToTheSavePath()
        Using form As Form1 = OpenForm()
            publicre.save_path = WriteSave(New Byte() {1, 2, 3})
            form.TabControl1.SelectedTab = form.TabPage6
            form.Button8.PerformClick()

            ' The three-byte file is replaced whole by the embedded default.
            Assert.Equal(New Byte(SaveLength - 1) {}, IO.File.ReadAllBytes(publicre.save_path))
        End Using
    End Sub

    <Fact>
    Public Sub StartFillsTheTextureTables()
        ' Cleared first so only the form's load, through tietun.tietu_load, can fill them.
        Array.Clear(tietun.tietu_dds, 0, tietun.tietu_dds.Length)
        Array.Clear(tietun.tietu_n, 0, tietun.tietu_n.Length)
        Array.Clear(tietun.tietu_big, 0, tietun.tietu_big.Length)
        OpenForm().Dispose()

        Assert.Equal("DDS ", String.Concat(tietun.tietu_dds.Take(4).Select(Function(b) ChrW(CInt(b)))))
        For i As Integer = 0 To 463
            ' Each entry needs a positive tietu_big, and tietu_n(i) + tietu_big(i) must not pass
            ' tietu_n(i + 1).
            Assert.True(tietun.tietu_big(i) > 0 And tietun.tietu_n(i) + tietun.tietu_big(i) <= tietun.tietu_n(i + 1), "range " & i)
        Next
    End Sub
End Class
