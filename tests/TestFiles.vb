''' <summary>
''' Makes what the tests run on: a save, a game folder whose index is a copy of bak.IDX, and
''' the started form.
''' </summary>
Module TestFiles
    Public Const SaveLength As Integer = 143000

    Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "2PC-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    Function WriteSave(ByVal save() As Byte) As String
        Dim file_name As String = IO.Path.Combine(NewFolder(), "save.dat")
        IO.File.WriteAllBytes(file_name, save)
        Return file_name
    End Function

    Function Bak() As Byte()
        Return IO.File.ReadAllBytes(publicre.app_path & "bak.IDX")
    End Function

    Function IndexPath(ByVal game As String) As String
        Return IO.Path.Combine(game, "linkdata", "LINKDATA_BNS_TWN.IDX")
    End Function

    Function NewGame(ByVal index() As Byte) As String
        Dim game As String = NewFolder()
        IO.Directory.CreateDirectory(IO.Path.Combine(game, "linkdata"))
        IO.File.WriteAllBytes(IndexPath(game), index)
        Return game
    End Function

    ''' <summary>The form as the start shows it, with no Option.ini beside the program.</summary>
    Function OpenForm() As Form1
        IO.File.Delete(publicre.app_path & "Option.ini")
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Runs a step and closes the message box that it shows; False when it shows none.</summary>
    Function ShowsMessage(ByVal step_run As Action) As Boolean
        Dim shown As Boolean
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open_form As Form In Application.OpenForms
                                           If Not TypeOf open_form Is Form1 Then
                                               shown = True
                                               open_form.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            step_run()
        End Using
        Return shown
    End Function

    ''' <summary>Asserts the checksum that check_save stores: the sum of bytes 0 to 0x22E93.</summary>
    Sub AssertChecksum(ByVal save() As Byte)
        Dim sum As Long
        For i As Integer = 0 To &H22E93
            sum += save(i)
        Next
        Assert.Equal(sum, CLng(BitConverter.ToUInt32(save, &H22E94)))
    End Sub
End Module
