Partial Public Class Form1

    ''' <summary>
    ''' TextBox4 to TextBox11 show two-byte values from the selected character's record. TextBox1
    ''' shows a four-byte value, and TextBox2 shows a value stored at offset 48, displayed one
    ''' higher than stored.
    ''' </summary>
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' DataGridView1 shows 40 bytes of the record in its odd-numbered columns 1, 3, 5 and 7, with
    ''' ten rows each.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Button2_Click writes TextBox23 to TextBox31 and ComboBox7 to ComboBox18 into the 19-byte
    ''' unit entry chosen by ComboBox6.
    ''' </summary>
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Loads the save and fills the editor from the selected character's record, then finds which
    ''' bak.IDX entries match the character's scenario, branch and item entries in the game index.
    ''' With On Error Resume Next, a failing read or an out-of-range index just skips that
    ''' statement, so a missing match leaves the combo box as it was.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        On Error Resume Next
        Dim i As Long, j As Integer, ejqc(), bkxx() As Byte, os As Integer
        Dim game_shift, bak_shift As Integer, flag_bits As String

        ' Each character owns a 236-byte block in the save, so character 3 starts at byte 708;
        ' every small offset below is relative to that start.
        os = ComboBox1.SelectedIndex * 236

        File_read2(0, save_path)


        ' Bytes are stored low byte first and joined into hex text high byte first, so 0x05 at 48
        ' and 0x01 at 49 give "0105"; the value is shown plus one, and Button2_Click subtracts
        ' that one again.
        TextBox2.Text = NOC(Hex(hex_j(49 + os)).PadLeft(2, "0") & Hex(hex_j(48 + os)).PadLeft(2, "0")) + 1

        ' The same low-byte-first assembly runs over four bytes 0x2C to 0x2F, so bytes 10 27 00 00
        ' give "00002710".
        TextBox1.Text = NOC(Hex(hex_j(NOC("2f") + os)).PadLeft(2, "0") & Hex(hex_j(NOC("2e") + os)).PadLeft(2, "0") & Hex(hex_j(NOC("2d") + os)).PadLeft(2, "0") & Hex(hex_j(NOC("2c") + os)).PadLeft(2, "0"))


        ' These eight fields use only the low two bytes of each four-byte slot from 12 to 40;
        ' bytes 14-15, 18-19 and so on are left alone by this form.
        TextBox4.Text = NOC(Hex(hex_j(13 + os)).PadLeft(2, "0") & Hex(hex_j(12 + os)).PadLeft(2, "0"))


        TextBox5.Text = NOC(Hex(hex_j(17 + os)).PadLeft(2, "0") & Hex(hex_j(16 + os)).PadLeft(2, "0"))


        TextBox6.Text = NOC(Hex(hex_j(21 + os)).PadLeft(2, "0") & Hex(hex_j(20 + os)).PadLeft(2, "0"))

        TextBox7.Text = NOC(Hex(hex_j(25 + os)).PadLeft(2, "0") & Hex(hex_j(24 + os)).PadLeft(2, "0"))

        TextBox8.Text = NOC(Hex(hex_j(29 + os)).PadLeft(2, "0") & Hex(hex_j(28 + os)).PadLeft(2, "0"))

        TextBox9.Text = NOC(Hex(hex_j(33 + os)).PadLeft(2, "0") & Hex(hex_j(32 + os)).PadLeft(2, "0"))

        TextBox10.Text = NOC(Hex(hex_j(37 + os)).PadLeft(2, "0") & Hex(hex_j(36 + os)).PadLeft(2, "0"))

        TextBox11.Text = NOC(Hex(hex_j(41 + os)).PadLeft(2, "0") & Hex(hex_j(40 + os)).PadLeft(2, "0"))

        ' The grid byte for column group j and row i sits at 205 + i + 10*j, e.g. j=2, i=3 reads
        ' byte 228 of the record; bytes 205 to 244 are covered.
        For j = 0 To 3
            For i = 0 To 9
                DataGridView1.Rows(i).Cells(j * 2 + 1).Value = hex_j(205 + i + j * 10 + os)


            Next
        Next

        ' The 32-bit flag word at 0x214C is shared by all characters, not offset by os; it is
        ' spelled most significant bit first, so string position 32 is bit 0 and position 32 - n
        ' is character n's bit.
        flag_bits = DEC_to_BIN(hex_j(NOC("214f"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214e"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214d"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214c"))).PadLeft(8, "0")
        If Mid(flag_bits, 32 - ComboBox1.SelectedIndex, 1) = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If


        ' Each lookup below takes the first four bytes of the character's entry in the game index
        ' and scans bak.IDX for the first entry with the same four bytes; that entry's number
        ' becomes the combo box selection.
        ReDim bkxx(3), ejqc(3)


        File_read2(0, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX") '找到2-1起始行(0-79)
        bkxx(0) = hex_j(NOC("1b40") + (ComboBox1.SelectedIndex * 80))
        bkxx(1) = hex_j(NOC("1b41") + (ComboBox1.SelectedIndex * 80))
        bkxx(2) = hex_j(NOC("1b42") + (ComboBox1.SelectedIndex * 80))
        bkxx(3) = hex_j(NOC("1b43") + (ComboBox1.SelectedIndex * 80))

        File_read2(0, app_path & "bak.IDX")   '安役完成状态

        ' Entries are 80 bytes apart from 0x1B40 through 0x25E0, 35 in all; (i - 0x1B40 + 80) \ 80
        ' - 1 is just the entry number, so 0x1B90 gives 1.
        For i = NOC("1b40") To NOC("25e0") Step 80
            ejqc(0) = hex_j(i)
            ejqc(1) = hex_j(i + 1)
            ejqc(2) = hex_j(i + 2)
            ejqc(3) = hex_j(i + 3)
            If bkxx(0) = ejqc(0) And bkxx(1) = ejqc(1) And bkxx(2) = ejqc(2) And bkxx(3) = ejqc(3) Then
                ComboBox2.SelectedIndex = (i - NOC("1b40") + 80) \ 80 - 1
                Exit For
            End If
        Next i

        File_read2(0, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX") '分歧选择
        bkxx(0) = hex_j(NOC("2e20") + (ComboBox1.SelectedIndex * 32))
        bkxx(1) = hex_j(NOC("2e21") + (ComboBox1.SelectedIndex * 32))
        bkxx(2) = hex_j(NOC("2e22") + (ComboBox1.SelectedIndex * 32))
        bkxx(3) = hex_j(NOC("2e23") + (ComboBox1.SelectedIndex * 32))

        File_read2(0, app_path & "bak.IDX")
        ' Branch entries are 32 bytes apart, 32 of them from 0x2E20 to 0x3200.
        For i = NOC("2e20") To NOC("3200") Step 32
            ejqc(0) = hex_j(i)
            ejqc(1) = hex_j(i + 1)
            ejqc(2) = hex_j(i + 2)
            ejqc(3) = hex_j(i + 3)
            If bkxx(0) = ejqc(0) And bkxx(1) = ejqc(1) And bkxx(2) = ejqc(2) And bkxx(3) = ejqc(3) Then
                ComboBox3.SelectedIndex = (i - NOC("2e20") + 32) \ 32 - 1
                Exit For
            End If
        Next i

        File_read2(0, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX") '获得物品
        ' Item entries are 128 bytes apart but shift by a further 64, 128 or 192 bytes from
        ' character 6, 12 and 23 on, and game_shift stays 0 below 6; character 12 reads from 0x33F0
        ' + 1536 + 128 = 0x3A70.
        Select Case ComboBox1.SelectedIndex
            Case Is >= 23
                game_shift = 192
            Case Is >= 12
                game_shift = 128
            Case Is >= 6
                game_shift = 64
        End Select
        bkxx(0) = hex_j(NOC("33f0") + (ComboBox1.SelectedIndex * 128) + game_shift)
        bkxx(1) = hex_j(NOC("33f1") + (ComboBox1.SelectedIndex * 128) + game_shift)
        bkxx(2) = hex_j(NOC("33f2") + (ComboBox1.SelectedIndex * 128) + game_shift)
        bkxx(3) = hex_j(NOC("33f3") + (ComboBox1.SelectedIndex * 128) + game_shift)
        File_read2(0, app_path & "bak.IDX")

        For i = NOC("33f0") To NOC("41F0") Step 128
            ' Entry number plus one is tested against 24, 13 and 7, giving the same shifts as
            ' above for entries 23, 12 and 6; bak_shift keeps its value between passes and only
            ' ever steps up as i rises.
            Select Case (i - NOC("33f0") + 128) \ 128
                Case Is >= 24
                    bak_shift = 192
                Case Is >= 13
                    bak_shift = 128
                Case Is >= 7
                    bak_shift = 64
            End Select
            ejqc(0) = hex_j(i + bak_shift)
            ejqc(1) = hex_j(i + 1 + bak_shift)
            ejqc(2) = hex_j(i + 2 + bak_shift)
            ejqc(3) = hex_j(i + 3 + bak_shift)

            If bkxx(0) = ejqc(0) And bkxx(1) = ejqc(1) And bkxx(2) = ejqc(2) And bkxx(3) = ejqc(3) Then
                ComboBox5.SelectedIndex = (i - NOC("33f0") + 128) \ 128 - 1
                Exit For
            End If
        Next i

        ' Setting SelectedIndex to the value it already holds raises no event, so the handler is
        ' called directly to refresh the unit fields for the new character.
        ComboBox6.SelectedIndex = 0
        Call ComboBox6_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Rereads the save and shows the 19-byte unit entry chosen by ComboBox6 of the character
    ''' chosen by ComboBox1, the read side of the unit write in Button2_Click.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        On Error Resume Next
        Dim ko, os As Long

        ' ComboBox1's handler leaves bak.IDX in hex_j, so the save is read again here.
        File_read2(0, save_path)
        ko = ComboBox6.SelectedIndex * 19
        os = ComboBox1.SelectedIndex * 236

        ' 0x7F is choice 28 of ComboBox7; any other byte is ComboBox7 index times 4 plus
        ' ComboBox8 index.
        If hex_j(NOC("34") + ko + os) = NOC("7F") Then
            ComboBox7.SelectedIndex = 28
        Else
            ComboBox7.SelectedIndex = hex_j(NOC("34") + ko + os) \ 4
            ComboBox8.SelectedIndex = hex_j(NOC("34") + ko + os) Mod 4
        End If
        ComboBox9.SelectedIndex = hex_j(NOC("35") + ko + os)
        TextBox23.Text = hex_j(NOC("46") + ko + os)

        ComboBox10.SelectedIndex = hex_j(NOC("36") + ko + os)
        ComboBox11.SelectedIndex = hex_j(NOC("37") + ko + os)
        ComboBox12.SelectedIndex = hex_j(NOC("38") + ko + os)
        ComboBox13.SelectedIndex = hex_j(NOC("39") + ko + os)
        ComboBox15.SelectedIndex = hex_j(NOC("3a") + ko + os)
        ComboBox16.SelectedIndex = hex_j(NOC("3b") + ko + os)
        ComboBox17.SelectedIndex = hex_j(NOC("3c") + ko + os)
        ComboBox18.SelectedIndex = hex_j(NOC("3d") + ko + os)
        TextBox24.Text = hex_j(NOC("3e") + ko + os)
        TextBox25.Text = hex_j(NOC("3f") + ko + os)
        TextBox26.Text = hex_j(NOC("40") + ko + os)
        TextBox27.Text = hex_j(NOC("41") + ko + os)
        TextBox28.Text = hex_j(NOC("42") + ko + os)
        TextBox29.Text = hex_j(NOC("43") + ko + os)
        TextBox30.Text = hex_j(NOC("44") + ko + os)
        TextBox31.Text = hex_j(NOC("45") + ko + os)
    End Sub

    ''' <summary>
    ''' Rereads the save so every byte not edited here keeps its file value, patches the flag bit,
    ''' fields, grid and selected unit, and writes the whole save. It then copies the chosen bak.IDX
    ''' entries over the character's entries in the game index. A save that cannot be read shows its
    ''' error. Past that read there is no error handler, so a field that fails conversion stops the
    ''' method before anything is written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no character chosen there is no record to write.
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        If Not Save_read() Then Exit Sub
        Dim j, bak_shift, game_shift As Integer, flag_bit, flag_bits As String
        Dim i, ko, os As Long
        Dim re As System.Media.SoundPlayer

        os = ComboBox1.SelectedIndex * 236 '分歧选择

        If CheckBox1.Checked = True Then
            flag_bit = "1"
        Else
            flag_bit = "0"
        End If
        flag_bits = DEC_to_BIN(hex_j(NOC("214f"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214e"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214d"))).PadLeft(8, "0") & DEC_to_BIN(hex_j(NOC("214c"))).PadLeft(8, "0")
        ' Reversing puts bit n at position n + 1; for character 3 the string becomes its first 3
        ' characters, the new bit, then positions 5 to 32.
        flag_bits = StrReverse(flag_bits)
        flag_bits = Mid(flag_bits, 1, ComboBox1.SelectedIndex) & flag_bit & Mid(flag_bits, ComboBox1.SelectedIndex + 2, 31 - ComboBox1.SelectedIndex)
        flag_bits = StrReverse(flag_bits)
        ' After reversing back, positions 25 to 32 are the low byte and go to 0x214C, while
        ' positions 1 to 8 go to 0x214F.
        hex_j(NOC("214c")) = BIN_to_DEC(Mid(flag_bits, 25, 8))
        hex_j(NOC("214d")) = BIN_to_DEC(Mid(flag_bits, 17, 8))
        hex_j(NOC("214e")) = BIN_to_DEC(Mid(flag_bits, 9, 8))
        hex_j(NOC("214f")) = BIN_to_DEC(Mid(flag_bits, 1, 8))


        ' Values are split low byte first: 260 becomes 259 after the minus one, which is hex
        ' "0103", so 03 goes to byte 48 and 01 to byte 49.
        hex_j(48 + os) = NOC(Mid(Hex(Val(TextBox2.Text) - 1).PadLeft(4, "0"), 3, 2)) '最新数据
        hex_j(49 + os) = NOC(Mid(Hex(Val(TextBox2.Text) - 1).PadLeft(4, "0"), 1, 2))

        ' Padding to eight hex digits fixes the slicing: 10000 gives "00002710", so 10 goes to
        ' 0x2C, 27 to 0x2D and 00 to both upper bytes.
        hex_j(NOC("2c") + os) = NOC(Mid(Hex(Val(TextBox1.Text)).PadLeft(8, "0"), 7, 2))
        hex_j(NOC("2d") + os) = NOC(Mid(Hex(Val(TextBox1.Text)).PadLeft(8, "0"), 5, 2))
        hex_j(NOC("2e") + os) = NOC(Mid(Hex(Val(TextBox1.Text)).PadLeft(8, "0"), 3, 2))
        hex_j(NOC("2f") + os) = NOC(Mid(Hex(Val(TextBox1.Text)).PadLeft(8, "0"), 1, 2))


        ' Mid takes digits 3-4 then 1-2 of the four-digit padded hex, so 300 gives "012C", with 2C
        ' at 12 and 01 at 13; values are taken as 0 to 65535.
        hex_j(12 + os) = NOC(Mid(Hex(Val(TextBox4.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(13 + os) = NOC(Mid(Hex(Val(TextBox4.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(16 + os) = NOC(Mid(Hex(Val(TextBox5.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(17 + os) = NOC(Mid(Hex(Val(TextBox5.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(20 + os) = NOC(Mid(Hex(Val(TextBox6.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(21 + os) = NOC(Mid(Hex(Val(TextBox6.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(24 + os) = NOC(Mid(Hex(Val(TextBox7.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(25 + os) = NOC(Mid(Hex(Val(TextBox7.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(28 + os) = NOC(Mid(Hex(Val(TextBox8.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(29 + os) = NOC(Mid(Hex(Val(TextBox8.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(32 + os) = NOC(Mid(Hex(Val(TextBox9.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(33 + os) = NOC(Mid(Hex(Val(TextBox9.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(36 + os) = NOC(Mid(Hex(Val(TextBox10.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(37 + os) = NOC(Mid(Hex(Val(TextBox10.Text)).PadLeft(4, "0"), 1, 2))


        hex_j(40 + os) = NOC(Mid(Hex(Val(TextBox11.Text)).PadLeft(4, "0"), 3, 2))
        hex_j(41 + os) = NOC(Mid(Hex(Val(TextBox11.Text)).PadLeft(4, "0"), 1, 2))


        For j = 0 To 3
            For i = 0 To 9
                ' This mirrors the grid read in ComboBox1_SelectedIndexChanged with the same
                ' layout, each cell giving one byte.
                hex_j(205 + i + j * 10 + os) = DataGridView1.Rows(i).Cells(j * 2 + 1).Value
            Next
        Next

        ' Unit entries are 19 bytes each, running from 0x34 to 0x46 inside the character record,
        ' so unit 2 begins at 0x34 + 38 = 0x5A.
        ko = ComboBox6.SelectedIndex * 19 '单元数据

        ' ComboBox7 choice 28 stores 0x7F; any other choice packs two selections into one byte as
        ' ComboBox7 index times 4 plus ComboBox8 index, so 5 and 2 give 22.
        If ComboBox7.SelectedIndex = 28 Then
            hex_j(NOC("34") + ko + os) = NOC("7F")   '单元角色
        Else
            hex_j(NOC("34") + ko + os) = ComboBox7.SelectedIndex * 4 + ComboBox8.SelectedIndex
        End If
        hex_j(NOC("35") + ko + os) = ComboBox9.SelectedIndex
        hex_j(NOC("46") + ko + os) = Val(TextBox23.Text)

        hex_j(NOC("36") + ko + os) = ComboBox10.SelectedIndex   '普通攻击
        hex_j(NOC("37") + ko + os) = ComboBox11.SelectedIndex   '普通攻击
        hex_j(NOC("38") + ko + os) = ComboBox12.SelectedIndex   '普通攻击
        hex_j(NOC("39") + ko + os) = ComboBox13.SelectedIndex   '普通攻击
        hex_j(NOC("3a") + ko + os) = ComboBox15.SelectedIndex   '普通攻击
        hex_j(NOC("3b") + ko + os) = ComboBox16.SelectedIndex   '普通攻击
        hex_j(NOC("3c") + ko + os) = ComboBox17.SelectedIndex   '普通攻击
        hex_j(NOC("3d") + ko + os) = ComboBox18.SelectedIndex   '普通攻击
        hex_j(NOC("3e") + ko + os) = Val(TextBox24.Text) '蓄力斩1
        hex_j(NOC("3f") + ko + os) = Val(TextBox25.Text)  '蓄力斩2
        hex_j(NOC("40") + ko + os) = Val(TextBox26.Text)  '蓄力斩3
        hex_j(NOC("41") + ko + os) = Val(TextBox27.Text)  '蓄力斩4
        hex_j(NOC("42") + ko + os) = Val(TextBox28.Text)  'Y技能1
        hex_j(NOC("43") + ko + os) = Val(TextBox29.Text)  'Y技能2
        hex_j(NOC("44") + ko + os) = Val(TextBox30.Text)  'Y技能3
        hex_j(NOC("45") + ko + os) = Val(TextBox31.Text)  'Y技能4

        ' The range 0 to UBound is passed, so the full save goes back to disk; hex_xie is set from
        ' hex_j before every write.
        hex_xie = hex_j
        File_Write(0, UBound(hex_xie), save_path) '存档
        Call check_save()


        re = New System.Media.SoundPlayer

        ' The bak.IDX entry picked in ComboBox2 replaces the selected character's 80-byte entry in
        ' the game index; each read refills hex_j, so each pair refreshes hex_xie between read and
        ' write.
        File_read(NOC("1b40") + (ComboBox2.SelectedIndex * 80), 80, app_path & "bak.IDX") '安役完成状态
        hex_xie = hex_j
        File_Write(NOC("1b40") + (ComboBox1.SelectedIndex * 80), 80, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX")

        File_read(NOC("2e20") + (ComboBox3.SelectedIndex * 32), 32, app_path & "bak.IDX") '分歧选择
        hex_xie = hex_j
        File_Write(NOC("2e20") + (ComboBox1.SelectedIndex * 32), 32, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX")

        '获得物品
        '2=64 3=128 4=192
        Select Case ComboBox5.SelectedIndex
            ' This sets the shift for the source entry picked in ComboBox5: 64, 128 or 192 bytes
            ' from entry 6, 12 and 23 on, and 0 below 6.
            Case Is >= 23
                bak_shift = 192
            Case Is >= 12
                bak_shift = 128
            Case Is >= 6
                bak_shift = 64
        End Select

        ' The same shift is applied to the destination slot of the selected character.
        Select Case ComboBox1.SelectedIndex
            Case Is >= 23
                game_shift = 192
            Case Is >= 12
                game_shift = 128
            Case Is >= 6
                game_shift = 64
        End Select

        ' For example, entry 12 copies 128 bytes from 0x33F0 + 1536 + 128 = 0x3A70 of bak.IDX.
        File_read(NOC("33f0") + (ComboBox5.SelectedIndex * 128) + bak_shift, 128, app_path & "bak.IDX")
        hex_xie = hex_j
        File_Write(NOC("33f0") + (ComboBox1.SelectedIndex * 128) + game_shift, 128, game_path & "\linkdata\LINKDATA_BNS_TWN.IDX")

        ' The click plays only after every write has returned without an exception.
        re.SoundLocation = (app_path & "sound\click.wav")
        re.Play()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
