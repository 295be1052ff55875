' Stand-in for the Winsar_Pes library, which no registry serves here: packing and unpacking of the
' game's zlib files through SharpZipLib, and DDS conversion through DevIL (the Tao.DevIl binding).
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams
Imports Tao.DevIl

Namespace Winsar_Pes

    Public Class WinsarPes

        ' A packed file starts with 00 10 01 "WESYS", then the packed and unpacked lengths.
        Private Shared ReadOnly PackedMark As Byte() = {0, &H10, 1, &H57, &H45, &H53, &H59, &H53}

        ''' <summary>
        ''' Writes the data of the packed file Filepath to Filepath & ".unzlib".
        ''' </summary>
        Public Sub Winsar_UnPack(ByVal Filepath As String)
            Dim Packed As Byte() = File.ReadAllBytes(Filepath)
            Using Inflater As New InflaterInputStream(New MemoryStream(Packed, 16, Packed.Length - 16)),
                  Unpacked As FileStream = File.Create(Filepath & ".unzlib")
                Inflater.CopyTo(Unpacked)
            End Using
        End Sub

        ''' <summary>
        ''' Writes Filepath's bytes packed, with the 16-byte header, to Filepath & ".zlib".
        ''' </summary>
        Public Sub Winsar_Pack(ByVal Filepath As String)
            Dim Data As Byte() = File.ReadAllBytes(Filepath)
            Dim Packed As New MemoryStream
            Using Deflater As New DeflaterOutputStream(Packed)
                Deflater.Write(Data, 0, Data.Length)
            End Using
            Dim Stream As Byte() = Packed.ToArray()
            Using binW As New BinaryWriter(File.Create(Filepath & ".zlib"))
                binW.Write(PackedMark)
                binW.Write(Stream.Length)
                binW.Write(Data.Length)
                binW.Write(Stream)
            End Using
        End Sub

        Public Sub Winsar_DDS2BMP(ByVal Filepath As String)
            ConvertDDS(Filepath, ".bmp")
        End Sub

        Public Sub Winsar_DDS2JPG(ByVal Filepath As String)
            ConvertDDS(Filepath, ".jpg")
        End Sub

        Public Sub Winsar_DDS2PNG(ByVal Filepath As String)
            ConvertDDS(Filepath, ".png")
        End Sub

        ' DevIL picks the formats from the extensions and does not overwrite, so an older output
        ' is removed first.
        Private Shared Sub ConvertDDS(ByVal Filepath As String, ByVal Extension As String)
            If File.Exists(Filepath & Extension) Then File.Delete(Filepath & Extension)
            Il.ilLoadImage(Filepath)
            Il.ilSaveImage(Filepath & Extension)
        End Sub

    End Class

End Namespace
