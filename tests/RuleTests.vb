Imports HD_Studio_13
Imports Telerik.WinControls.UI

''' <summary>
''' The rules and branches that the jobs rest on.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub Open_SkipsATableEntryWhoseOffsetIsZero()
        Dim Content As Byte() = Data(Ktmdl, WE00(Dds(8, 8)), WE00(Dds(4, 4)))
        BitConverter.GetBytes(0).CopyTo(Content, 8 + 1 * 12)
        WriteFileBin(Content, False)
        Dim List As New RadListControl
        binFile.Anlyse(FileBin, List)
        Assert.Equal({"0 - 1 - KTMDL", "2 - 1 - WE00"}, ListOf(List))
    End Sub

    <Fact>
    Public Sub Open_UnknownMarkListsNothingAndKeepsZlibNeed()
        WriteFileBin(Sample(), False)
        Dim Content As Byte() = File.ReadAllBytes(FileBin)
        Content(2) = 5
        File.WriteAllBytes(FileBin, Content)
        Mainform.ZlibNeed = True
        Dim List As New RadListControl
        binFile.Anlyse(FileBin, List)
        Assert.Empty(ListOf(List))
        Assert.True(Mainform.ZlibNeed)
    End Sub

    <Fact>
    Public Sub Zoom_StepsOutsideTheRangeOrToZeroSize()
        Using Box As New PictureBox, Picture As New Bitmap(512, 256)
            Texture.Zoom(Box, Picture, -2, 512, 256)
            Assert.Equal(New Size(170, 85), Box.Image.Size)
            Texture.Zoom(Box, Picture, 4, 512, 256)
            Assert.Equal(New Size(170, 85), Box.Image.Size)
            Texture.Zoom(Box, Picture, -3, 3, 3)
            Assert.Null(Box.Image)
        End Using
    End Sub

    <Fact>
    Public Sub HDProcess_RefusesASizeOffMultiplesOfFourAModelBlockAndNoSelection()
        Using Form = OpenedForm(False)
            Form.DataBlock_List.SelectedIndex = 0
            Form.spineditorWidth.Value = 130
            Assert.Equal(1, Answering(DialogResult.OK, AddressOf Form.StartProcess.PerformClick))
            Assert.False(File.Exists(Tmp & "\Final"))

            Form.spineditorWidth.Value = 128
            Form.DataBlock_List.SelectedIndex = 1
            Assert.Equal(2, Answering(DialogResult.No, AddressOf Form.StartProcess.PerformClick))
            Assert.False(File.Exists(Tmp & "\Final"))
        End Using

        Using Form = OpenedForm(False, Data(Ktmdl))
            Assert.Equal(-1, Form.DataBlock_List.SelectedIndex)
            Assert.Equal(2, Answering(DialogResult.No, AddressOf Form.StartProcess.PerformClick))
            Assert.False(File.Exists(Tmp & "\Final"))
        End Using
    End Sub

    <Fact>
    Public Sub HDProcess_RebuildsATextureBehindMoreThanAHundredBlocks()
        Using Form = OpenedForm(False, Data(Enumerable.Repeat(Ktmdl, 101).Concat({WE00(Dds(8, 8))}).ToArray()))
            Form.DataBlock_List.SelectedIndex = 101
            Answering(DialogResult.No, AddressOf Form.StartProcess.PerformClick)
        End Using

        Assert.Equal("101 - 1 - WE00", Reopen(Tmp & "\Final", False).Last())
        Assert.Equal(128, BitConverter.ToInt32(File.ReadAllBytes(Tmp & "\101 - 1 - WE00.dds"), 16))
    End Sub

End Class
