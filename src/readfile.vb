Imports System.IO
Module readfile
    ''' <summary>
    ''' hex_j holds the bytes last read by File_read or File_read2, and hex_xie holds the bytes that
    ''' File_Write and File_Write2 write, so a caller must fill hex_xie before writing.
    ''' </summary>
    Public hex_j() As Byte '16进制数组
    Public hex_xie() As Byte
    Function Boo_FileExist(ByVal Str_File As String) As Boolean
        Return File.Exists(Str_File)
    End Function
    '-------------------读取游戏里---------------
    Public Sub File_read(ByVal hex_star As Long, ByVal hex_end As Long, ByVal filepath As String)
        Dim fstream As New FileStream(filepath, FileMode.Open)

        Dim binaryReader As New BinaryReader(fstream)
        binaryReader.BaseStream.Seek(hex_star, SeekOrigin.Begin)
        hex_j = binaryReader.ReadBytes(hex_end + 1) '从指定的开始地点，读取指定的字节数

        binaryReader.Close()
        fstream.Close()
    End Sub
    ''' <summary>
    ''' Reads from hex_star to the end of the file: the count asked for is the whole stream length,
    ''' and ReadBytes stops at the end of the file.
    ''' </summary>
    Public Sub File_read2(ByVal hex_star As Long, ByVal filepath As String)
        Dim fstream As New FileStream(filepath, FileMode.Open)

        Dim binaryReader As New BinaryReader(fstream)
        binaryReader.BaseStream.Seek(hex_star, SeekOrigin.Begin)
        hex_j = binaryReader.ReadBytes(binaryReader.BaseStream.Length) '从指定的开始地点，读取指定的字节数

        binaryReader.Close()
        fstream.Close()
    End Sub
    '--------------------写入-----------------------
    Public Sub File_Write(ByVal hex_star As Long, ByVal hex_end As Long, ByVal output_path As String)
        Dim fstream2 As New FileStream(output_path, FileMode.Open)
        Dim binaryWriter2 As New BinaryWriter(fstream2)
        binaryWriter2.BaseStream.Seek(hex_star, SeekOrigin.Begin) '定位文件指针到指定的偏移量
        binaryWriter2.Write(hex_xie, 0, hex_end) '在指定的地址写16进制值
        binaryWriter2.Close()
        fstream2.Close()
    End Sub
    Public Sub File_Write2(ByVal hex_star As Long, ByVal hex_end As Long, ByVal output_path As String)
        ' File.Create empties the file or makes a new one, so the output holds only what is
        ' written after it.
        File.Create(output_path).Close()
        Dim fstream2 As New FileStream(output_path, FileMode.Open)
        Dim binaryWriter2 As New BinaryWriter(fstream2)
        binaryWriter2.BaseStream.Seek(hex_star, SeekOrigin.Begin) '定位文件指针到指定的偏移量
        binaryWriter2.Write(hex_xie, 0, hex_end)
        '将信息写入文件

        binaryWriter2.Close()
        fstream2.Close()
    End Sub
    ''' <summary>
    ''' Reads a hex string from its rightmost digit and weights each digit by a power of 16. Val
    ''' gives 0-9, and the If lines set A-F in either case; for example, "2F" gives 15*1 + 2*16 =
    ''' 47.
    ''' </summary>
    Public Function NOC(ByVal number As String) As Double
        Dim length As Integer
        Dim Trans As Integer
        Dim value As Integer
        length = Len(number)
        For value = 1 To length
            Trans = Val(Mid(number, length - value + 1, 1))
            If Mid(number, length - value + 1, 1) = "A" Then Trans = 10

            If Mid(number, length - value + 1, 1) = "B" Then Trans = 11

            If Mid(number, length - value + 1, 1) = "C" Then Trans = 12

            If Mid(number, length - value + 1, 1) = "D" Then Trans = 13

            If Mid(number, length - value + 1, 1) = "E" Then Trans = 14

            If Mid(number, length - value + 1, 1) = "F" Then Trans = 15

            If Mid(number, length - value + 1, 1) = "a" Then Trans = 10

            If Mid(number, length - value + 1, 1) = "b" Then Trans = 11

            If Mid(number, length - value + 1, 1) = "c" Then Trans = 12

            If Mid(number, length - value + 1, 1) = "d" Then Trans = 13

            If Mid(number, length - value + 1, 1) = "e" Then Trans = 14

            If Mid(number, length - value + 1, 1) = "f" Then Trans = 15

            NOC = NOC + Trans * (16 ^ (value - 1))
        Next
    End Function
    ''' <summary>
    ''' 对进度存档校验
    ''' </summary>
    ''' <returns></returns>
    Public Function check_save() As Boolean
        Call File_read(0, &H22E93, publicre.save_path)

        Dim sum As Long
        For i As Integer = 0 To UBound(hex_j)
            sum = sum + hex_j(i) '16进制转10进制
        Next

        ReDim hex_xie(3)

        ' Takes hex pairs from the right end of the zero-padded string, so the low byte comes
        ' first; for example, a sum of &H1A2B3 becomes "0001A2B3", which is written as B3 A2 01
        ' 00.
        hex_xie(0) = NOC(Mid(Hex(sum).PadLeft(8, "0"), 7, 2))
        hex_xie(1) = NOC(Mid(Hex(sum).PadLeft(8, "0"), 5, 2))
        hex_xie(2) = NOC(Mid(Hex(sum).PadLeft(8, "0"), 3, 2))
        hex_xie(3) = NOC(Mid(Hex(sum).PadLeft(8, "0"), 1, 2))

        Call File_Write(&H22E94, &H4, publicre.save_path)
    End Function

    ''' <summary>
    ''' Prepends each remainder mod 2 while halving the number; for example, 6 gives "110". A
    ''' negative input returns "".
    ''' </summary>
    Public Function DEC_to_BIN(ByVal Dec As Long) As String '十进制转换二进制
        DEC_to_BIN = ""
        If Dec = 0 Then DEC_to_BIN = "0"
        Do While Dec > 0
            DEC_to_BIN = Dec Mod 2 & DEC_to_BIN
            Dec = Dec \ 2
        Loop
    End Function

    Public Function BIN_to_DEC(ByVal Bin As String) As Long '二进制转十进制
        Dim i As Long

        For i = 1 To Len(Bin)
            ' Doubles the running total and adds each digit: "110" goes 1, 3, 6.
            BIN_to_DEC = BIN_to_DEC * 2 + Val(Mid(Bin, i, 1))
        Next

    End Function
End Module
