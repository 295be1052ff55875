' Splits a container file into a header file and one file per data block, and later rebuilds the
' container from those files. Anlyse checks a 16-bit marker at offset 2. It then either unpacks
' the file with WinsarPes or strips the file's first 16 bytes into a file named tmp, and hands the
' result to Explore. Explore reads a block table, saves each KTMDL or WE00 block beside the file,
' saves a .dds copy of each WE00 payload, and lists the saved blocks. The two-argument Genrate
' builds a replacement WE00 block from a new texture, and the six-argument Genrate reassembles the
' container from HEADER, HHEADER and block files in the startup tmp folder. Mainform.ZlibNeed
' records which branch Anlyse took.
Imports System.IO

Public Class binFile
    ''' <summary>
    ''' Returns no value; its results are the files written and the list filled by Explore. Only the
    ''' two marker values below lead anywhere; any other value just closes the reader and leaves the
    ''' list and Mainform.ZlibNeed unchanged.
    ''' </summary>
    Public Shared Function Anlyse(ByVal Filepath As String, ByVal Listbox As Telerik.WinControls.UI.RadListControl)
        'WinsarPes
        Dim ws As New Winsar_Pes.WinsarPes
        'Read
        Dim binR As BinaryReader = New BinaryReader(File.Open(Filepath, FileMode.Open))

        binR.BaseStream.Seek(2, SeekOrigin.Begin)
        ' ReadInt16 reads bytes 2 and 3 little-endian as the format marker.
        Dim Zlibed As Integer = binR.ReadInt16
        If Zlibed = 22273 Then
            binR.Close()
            'Zlibed
            Mainform.ZlibNeed = True
            ' The unpacked data is then read from the same path with .unzlib appended; passing
            ' True tells Explore not to save a HHEADER.
            ws.Winsar_UnPack(Filepath)
            Explore(Filepath & ".unzlib", Listbox, True)
        ElseIf Zlibed = 22272 Then
            Mainform.ZlibNeed = False

            binR.BaseStream.Seek(16, SeekOrigin.Begin)
            Dim Unzlibed As Byte()
            ' Everything after the 16-byte prefix is copied, so the block offsets Explore reads
            ' are relative to the end of that prefix; Genrate later restores the prefix from
            ' HHEADER.
            Unzlibed = binR.ReadBytes(FileLen(Filepath) - 16)
            File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & "tmp", Unzlibed)
            binR.Close()
            Explore(Path.GetDirectoryName(Filepath) & "\" & "tmp", Listbox, False)
            
        Else
            binR.Close()
        End If

    End Function
    ''' <summary>
    ''' Set from the first byte of the explored file, so it ranges from 0 to 255.
    ''' </summary>
    Public Shared DataBlockCount As Integer
    Private Shared Function Explore(ByVal Filepath As String, ByVal Listbox As Telerik.WinControls.UI.RadListControl, ByVal Unzlibed As Boolean)
        DataBlockCount = 0
        Dim binR As BinaryReader = New BinaryReader(File.Open(Filepath, FileMode.Open))

        binR.BaseStream.Seek(0, SeekOrigin.Begin)
        DataBlockCount = binR.ReadByte
        Dim WE00Count As Integer = 0
        Dim KTMDLCount As Integer = 0
        Dim KTMDLFound As Boolean = False
        Dim WE00Found As Boolean = False

        Listbox.Items.Clear()
        'Blocksize
        If DataBlockCount >= 1 Then
            ' Each block has a 12-byte table entry starting at offset 8, and the entry's first
            ' Int32 is the block's start; for example, block 2's start is read at 8 + 2*12 = 32.
            For i As Integer = 0 To DataBlockCount - 1
                KTMDLFound = False
                WE00Found = False
                binR.BaseStream.Seek(8 + i * 12, SeekOrigin.Begin)
                Dim DataBlockPos As Integer = binR.ReadInt32
                ' A zero start marks an empty entry: nothing is written or listed for it, and if
                ' it is entry 0, no HEADER is written either.
                If Not DataBlockPos = 0 Then
                    binR.BaseStream.Seek(DataBlockPos, SeekOrigin.Begin)
                    Dim value As Integer = binR.ReadInt32
                    ' The block's first Int32 selects its kind; a block matching neither value is
                    ' not saved but still uses up its index.
                    Select Case value
                        Case 1145918539
                            KTMDLCount += 1
                            KTMDLFound = True
                        Case 808469847
                            WE00Count += 1
                            WE00Found = True
                    End Select

                    'First DataBlock = HEADER
                    If i = 0 Then 'header
                        If Unzlibed = False Then

                            ' Takes the 16-byte prefix from File.bin in the same folder, not from
                            ' the path being explored.
                            Dim binR2 As BinaryReader = New BinaryReader(File.Open(Path.GetDirectoryName(Filepath) & "\" & "File.bin", FileMode.Open))
                            'can use previous Header...!
                            binR2.BaseStream.Seek(0, SeekOrigin.Begin)
                            Dim NewHeader As Byte()
                            NewHeader = binR2.ReadBytes(16)
                            binR2.Close()
                            File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & "HHEADER", NewHeader)
                        End If


                        binR.BaseStream.Seek(0, SeekOrigin.Begin)
                        Dim Headerb As Byte()
                        ' Everything before the first block, meaning the count byte and the whole
                        ' table, becomes HEADER, which Genrate uses as the table template.
                        Headerb = binR.ReadBytes(DataBlockPos)

                        File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & "HEADER", Headerb)
                    End If
                    binR.BaseStream.Seek(8 + (i + 1) * 12, SeekOrigin.Begin)
                    Dim NextBlockPos As Integer = binR.ReadInt32

                    ' A block ends where the next entry starts; the last block, or one followed by
                    ' an empty entry, runs to the end of the file.
                    If NextBlockPos = 0 Or i = DataBlockCount - 1 Then
                        NextBlockPos = FileLen(Filepath)
                    End If

                    binR.BaseStream.Seek(DataBlockPos, SeekOrigin.Begin)

                    Dim DataBlock As Byte()
                    DataBlock = binR.ReadBytes(NextBlockPos - DataBlockPos)

                    If KTMDLFound = True Then

                        ' File names combine the table index with the running count of that kind;
                        ' for example, the second WE00 found at index 3 is saved as "3 - 2 -
                        ' WE00".
                        File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & i & " - " & KTMDLCount & " - " & "KTMDL", DataBlock)
                        Listbox.Items.Add(i & " - " & KTMDLCount & " - " & "KTMDL")
                    ElseIf WE00Found = True Then
                        File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & i & " - " & WE00Count & " - " & "WE00", DataBlock)
                        Listbox.Items.Add(i & " - " & WE00Count & " - " & "WE00")
                        'WE00 Extract

                        Dim binR2 As BinaryReader = New BinaryReader(File.Open(Path.GetDirectoryName(Filepath) & "\" & i & " - " & WE00Count & " - " & "WE00", FileMode.Open))

                        ' The first 16 bytes of a WE00 block are its own header, and the rest is
                        ' saved as the .dds texture; ReadBytes stops at the end of the stream, so
                        ' asking for the whole file length reads to the end.
                        binR2.BaseStream.Seek(16, SeekOrigin.Begin)

                        Dim DdsData As Byte()
                        DdsData = binR2.ReadBytes(FileLen(Path.GetDirectoryName(Filepath) & "\" & i & " - " & WE00Count & " - " & "WE00"))
                        File.WriteAllBytes(Path.GetDirectoryName(Filepath) & "\" & i & " - " & WE00Count & " - " & "WE00" & ".dds", DdsData)
                        binR2.Close()

                    End If

                End If

            Next
        End If
        binR.Close()
    End Function

    ''' <summary>
    ''' DataBlock holds block file names in table order; HD_WE00 and HD_DDS use the same indexes and
    ''' are read only for names containing WE00. Returns the written path, or the packed path ending
    ''' in .zlib.
    ''' </summary>
    Public Shared Function Genrate(ByVal Filepath As String, ByVal DataBlock As String(), ByVal HD_WE00 As String(), ByVal HD_DDS As String(), ByVal DoSave As Boolean, ByVal Zlib As Boolean)
        Dim ws As New Winsar_Pes.WinsarPes

        If System.IO.File.Exists(Filepath) Then
            System.IO.File.Delete(Filepath)
        End If


        'Add Header
        File.WriteAllBytes(Application.StartupPath & "\tmp\" & "HD - HEADER", File.ReadAllBytes(Application.StartupPath & "\tmp\" & "HEADER"))

        'write all DataBlock
        Dim DataBlockPoint As Long = 0
        Dim DataBlockOffset(DataBlock.Length - 1) As Long
        For i As Integer = 0 To DataBlock.Length - 1
            Dim DataBlockByte As Byte()
            If InStr(DataBlock(i), "WE00") Then
                DataBlockByte = File.ReadAllBytes(HD_WE00(i))
                'Update OLD BIN

                Dim binW1 As BinaryWriter = New BinaryWriter(File.Open(Application.StartupPath & "\tmp\" & "HD - HEADER", FileMode.Open))

                binW1.BaseStream.Seek(12 + i * 12, SeekOrigin.Begin)
                ' The Int32 that follows block i's start in its table entry is set to the new
                ' texture length plus the 16-byte WE00 header.
                binW1.Write(Convert.ToInt32(FileLen(HD_DDS(i)) + 16))
                binW1.Close()
            Else
                DataBlockByte = File.ReadAllBytes(Application.StartupPath & "\tmp\" & DataBlock(i))
            End If

            ' Blocks are first written back to back with no header in front; the output file is
            ' reopened for each block.
            Dim binW As BinaryWriter = New BinaryWriter(File.Open(Filepath, FileMode.OpenOrCreate))

            binW.BaseStream.Seek(DataBlockPoint, SeekOrigin.Begin)
            binW.Write(DataBlockByte)
            binW.Flush()
            If i = 0 Then
                DataBlockOffset(i) = FileLen(Application.StartupPath & "\tmp\" & "HD - HEADER")
            Else
                ' FileLen minus this block's length is where the block began in the body, and
                ' adding offset(0), the header length, gives its start in the final layout; for
                ' example, a 200-byte header with blocks of 100 and 50 bytes gives offsets 200 and
                ' 300.
                DataBlockOffset(i) = FileLen(Filepath) - DataBlockByte.Length + DataBlockOffset(0)
            End If
            DataBlockPoint = DataBlockPoint + DataBlockByte.Length
            binW.Close()
        Next

        Dim Body As Byte()
        ' The body is read back so the file can be rewritten with the headers in front of it.
        Body = File.ReadAllBytes(Filepath)

        Dim FileHeader As Byte()
        If Zlib = False Then
            FileHeader = File.ReadAllBytes(Application.StartupPath & "\tmp\" & "HHEADER")
        End If
        Dim DataHeader As Byte()
        DataHeader = File.ReadAllBytes(Application.StartupPath & "\tmp\" & "HD - HEADER")

        'write header
        Dim binW2 As BinaryWriter = New BinaryWriter(File.Open(Filepath, FileMode.Open))
        binW2.BaseStream.Seek(0, SeekOrigin.Begin)
        ' Without Zlib, the 16-byte HHEADER prefix goes first, so the table and body shift by 16
        ' and entries are patched at 24 + i*12 instead of 8 + i*12; the offsets stay relative to
        ' the end of the prefix, which matches how Anlyse strips it.
        If Zlib = False Then
            binW2.Write(FileHeader)

            binW2.BaseStream.Seek(16, SeekOrigin.Begin)
        End If

        binW2.Write(DataHeader)
        If Zlib = False Then
            binW2.BaseStream.Seek(DataHeader.Length + 16, SeekOrigin.Begin)
        Else
            binW2.BaseStream.Seek(DataHeader.Length, SeekOrigin.Begin)
        End If

        binW2.Write(Body)
        For i As Integer = 0 To DataBlock.Length - 1
            If Zlib = False Then
                binW2.BaseStream.Seek(24 + i * 12, SeekOrigin.Begin)
            Else
                binW2.BaseStream.Seek(8 + i * 12, SeekOrigin.Begin)
            End If

            ' Convert.ToInt32 throws an OverflowException if an offset exceeds the Int32 range.
            binW2.Write(Convert.ToInt32(DataBlockOffset(i)))
        Next

        binW2.Close()
        If Zlib = True Then

            ' The packed copy is expected beside the output with .zlib appended, which is the path
            ' returned.
            ws.Winsar_Pack(Filepath)
            Return Filepath & ".zlib"
        End If
        Return Filepath
    End Function
    ''' <summary>
    ''' Builds a replacement WE00 block in the startup tmp folder, named "HD - " plus the original's
    ''' file name without extension, and returns that path for use as an HD_WE00 entry.
    ''' </summary>
    Public Shared Function Genrate(ByVal Texturepath As String, ByVal OrginalWE00 As String)
        Dim binR As BinaryReader = New BinaryReader(File.Open(OrginalWE00, FileMode.Open))

        'Get OLD WE00 Header

        'read Old Header
        binR.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim Header As Byte() = binR.ReadBytes(16)
        binR.Close()

        'Get New DDS
        Dim Texturedata As Byte()
        Texturedata = File.ReadAllBytes(Texturepath)

        If IO.File.Exists(Application.StartupPath & "\tmp\HD - " & Path.GetFileNameWithoutExtension(OrginalWE00)) Then
            IO.File.Delete(Application.StartupPath & "\tmp\HD - " & Path.GetFileNameWithoutExtension(OrginalWE00))
        End If

        Dim binW As BinaryWriter = New BinaryWriter(File.Open(Application.StartupPath & "\tmp\HD - " & Path.GetFileNameWithoutExtension(OrginalWE00), FileMode.Create))
        'Write Old Header
        binW.BaseStream.Seek(0, SeekOrigin.Begin)
        binW.Write(Header)
        'Write New DDS
        binW.BaseStream.Seek(Header.Length, SeekOrigin.Begin)
        binW.Write(Texturedata)
        'Write New Len
        binW.BaseStream.Seek(8, SeekOrigin.Begin)
        ' Overwrites the Int32 at offset 8 of the copied 16-byte header with the new texture's
        ' byte count, written little-endian.
        binW.Write(Texturedata.Length)
        binW.Close()
        Return Application.StartupPath & "\tmp\HD - " & Path.GetFileNameWithoutExtension(OrginalWE00)
    End Function
 
End Class
