Imports HD_Studio_13
Imports Telerik.WinControls.UI

''' <summary>
''' One test a job of HD Studio 13, through the form and classes as the program joins them.
''' </summary>
Public Class JobTests

    Private ReadOnly Blocks As String() = {"0 - 1 - WE00", "1 - 1 - KTMDL", "2 - 2 - WE00"}

    <Fact>
    Public Sub Start_RecreatesAnEmptyTmpFolder()
        Directory.CreateDirectory(Tmp)
        File.WriteAllText(Tmp & "\old block", "left from the last run")
        Using Form As New Mainform
            Form.Show()
            Assert.Empty(Directory.GetFileSystemEntries(Tmp))
        End Using
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Open_ListsEveryBlockAndWritesItsFiles(ByVal Packed As Boolean)
        WriteFileBin(Sample(), Packed)
        Dim List As New RadListControl
        binFile.Anlyse(FileBin, List)

        Assert.Equal(Blocks, ListOf(List))
        Assert.Equal(Packed, Mainform.ZlibNeed)
        Assert.Equal(Not Packed, File.Exists(Tmp & "\HHEADER"))
        Assert.Equal(Sample().Take(44), File.ReadAllBytes(Tmp & "\HEADER"))
        Assert.Equal(Ktmdl, File.ReadAllBytes(Tmp & "\1 - 1 - KTMDL"))
        Assert.Equal(WE00(Dds(64, 32)), File.ReadAllBytes(Tmp & "\0 - 1 - WE00"))
        Assert.Equal(Dds(32, 32), File.ReadAllBytes(Tmp & "\2 - 2 - WE00.dds"))
    End Sub

    <Fact>
    Public Sub Inspect_ShowsTypeSizeAndTexture()
        Using Form = OpenedForm(False)
            Form.Texturebox.WaitOnLoad = True
            Form.DataBlock_List.SelectedIndex = 0
            Assert.Equal("WE00", Form.txtBlockType.Text)
            Assert.Equal("8336 BYTE(S)", Form.txtBlockSize.Text)
            Assert.Equal(New Size(64, 32), Form.Texturebox.Image.Size)

            Form.DataBlock_List.SelectedIndex = 1
            Assert.Equal("KTMDL", Form.txtBlockType.Text)
            Assert.Equal("64 BYTE(S)", Form.txtBlockSize.Text)
            Assert.Null(Form.Texturebox.Image)
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_ScalesThePreview()
        Using Form = OpenedForm(False)
            Form.DataBlock_List.SelectedIndex = 0
            Form.TextureZoom.Value = 3
            Assert.Equal(New Size(256, 128), Form.Texturebox.Image.Size)
        End Using
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub HDProcess_RebuildsTheSelectedTexture(ByVal Packed As Boolean)
        Using Form = OpenedForm(Packed)
            Form.DataBlock_List.SelectedIndex = 0
            Form.spineditorWidth.Value = 256
            Form.spineditorHeight.Value = 128
            Assert.Equal(1, Answering(DialogResult.No, AddressOf Form.StartProcess.PerformClick))
        End Using

        Assert.Equal(Blocks, Reopen(Tmp & If(Packed, "\Final.zlib", "\Final"), Packed))
        Dim Block As Byte() = File.ReadAllBytes(Tmp & "\0 - 1 - WE00")
        Dim Texture As Byte() = Block.Skip(16).ToArray()
        Assert.Equal(WE00(Dds(64, 32)).Take(8), Block.Take(8))
        Assert.Equal(Texture.Length, BitConverter.ToInt32(Block, 8))
        Assert.Equal(WE00(Dds(64, 32)).Skip(12).Take(4), Block.Skip(12).Take(4))
        Assert.Equal("DDS ", Text.Encoding.ASCII.GetString(Texture, 0, 4))
        Assert.Equal(128, BitConverter.ToInt32(Texture, 12))
        Assert.Equal(256, BitConverter.ToInt32(Texture, 16))
        Assert.Equal("DXT5", Text.Encoding.ASCII.GetString(Texture, 84, 4))
        Assert.Equal(Ktmdl, File.ReadAllBytes(Tmp & "\1 - 1 - KTMDL"))
        Assert.Equal(Dds(32, 32), File.ReadAllBytes(Tmp & "\2 - 2 - WE00.dds"))
    End Sub

    <Fact>
    Public Sub HDProcess_AllTextures_RebuildsEveryTexture()
        Using Form = OpenedForm(False)
            Form.toggleAllTextures.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
            Form.spineditorWidth.Value = 256
            Answering(DialogResult.No, AddressOf Form.StartProcess.PerformClick)
        End Using

        Assert.Equal(Blocks, Reopen(Tmp & "\Final", False))
        For Each Texture In {"\0 - 1 - WE00.dds", "\2 - 2 - WE00.dds"}
            Dim Bytes As Byte() = File.ReadAllBytes(Tmp & Texture)
            Assert.Equal(256, BitConverter.ToInt32(Bytes, 16))
            Assert.Equal("DXT5", Text.Encoding.ASCII.GetString(Bytes, 84, 4))
        Next
    End Sub

    <Fact>
    Public Sub Credits_ShowsTheThanksBox()
        Using Form As New Mainform
            Form.Show()
            Assert.Equal(1, Answering(DialogResult.OK, AddressOf Form.RadLiveTileElement2.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub FansPage_HandsTheAddressToExplorer()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "hd-studio-explorer")
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Folder & "/explorer.exe", "#!/bin/sh" & vbLf & "echo ""$@"" > ""$0.address""" & vbLf)
        Process.Start("chmod", "+x " & Folder & "/explorer.exe").WaitForExit()
        File.Delete(Folder & "/explorer.exe.address")
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & OldPath)
        Try
            Using Form As New Mainform
                Form.RadLiveTileElement4.PerformClick()
            End Using
            Dim Waited = Stopwatch.StartNew()
            Do Until File.Exists(Folder & "/explorer.exe.address") AndAlso New FileInfo(Folder & "/explorer.exe.address").Length > 0 OrElse Waited.Elapsed.TotalSeconds > 10
                Threading.Thread.Sleep(50)
            Loop
            Assert.Equal("https://fanpage.example/CorvinDale", File.ReadAllText(Folder & "/explorer.exe.address").Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
    End Sub

    <Fact>
    Public Sub Close_DisposesTheTrayIconWithoutError()
        Dim Form As New Mainform
        Dim TrayIconDisposed As Boolean
        AddHandler Form.Notify.Disposed, Sub() TrayIconDisposed = True
        Form.Show()
        Form.Close()
        Assert.True(Form.IsDisposed)
        Assert.True(TrayIconDisposed)
    End Sub

End Class
