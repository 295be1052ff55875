' Builds preview and output images for texture files, working in the tmp folder under the
' application's startup path. Zoom puts a rescaled copy of a source image into a picture box.
' Convert turns a file into BMP, JPG or PNG through Winsar_Pes.WinsarPes and returns where the
' result is expected in tmp. HD_DDSGenerator resizes an image, round-trips it through a PNG in tmp
' and writes a DXT5-compressed DDS file with DevIL. Convert and HD_DDSGenerator write into tmp, so
' that folder has to exist first; Manager.Open creates it when copying.
Imports System.IO
Imports Tao.DevIl
Imports System.Windows.Forms
Public Class Texture

#Region "Include"
#End Region

#Region "Functions"

    ''' <summary>
    ''' ZoomFactor picks a scale from -3 to 3: -3, -2 and -1 divide the given width and height by 4,
    ''' 3 and 2, 0 keeps them, and 1, 2 and 3 multiply them by 2, 3 and 4. Each call scales from
    ''' Image and the given original size, not from the current preview, so repeated zooms do not
    ''' compound. For 256 by 128, -1 gives 128 by 64 and 2 gives 768 by 384.
    ''' </summary>
    Public Shared Function Zoom(ByVal PictureControl As PictureBox,
                                ByVal Image As Image, _
                                ByVal ZoomFactor As Double,
                                ByVal Texture_Width_Old As Integer,
                                ByVal Texture_Height_Old As Integer)

        ' Errors do not stop this method: a failing step is passed over. A zero size (width 3 at -3
        ' gives Int(0.75) = 0) leaves the new bitmap as Nothing, so the preview is set to Nothing
        ' and the box goes empty.
        On Error Resume Next

        Dim NewGraph As Drawing.Graphics
        Dim NewBMP As Drawing.Bitmap

        ' Kept so it can be released once replaced. Passing this same object as Image would
        ' therefore dispose the source as well.
        Dim OldImage As Image = PictureControl.Image
        ' A factor outside -3 to 3, or one with a fraction, matches no case, so the preview stays
        ' and nothing is disposed.
        Select Case ZoomFactor


            Case -3
                NewBMP = New Drawing.Bitmap(Image, _
                                            Int(Texture_Width_Old / 4), _
                                            Int(Texture_Height_Old / 4))

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP


            Case -2
                ' Int drops the fraction: a 250-pixel width at -2 gives 83.33, stored as 83.
                NewBMP = New Drawing.Bitmap(Image, _
                                            Int(Texture_Width_Old / 3), _
                                            Int(Texture_Height_Old / 3))

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP

            Case -1
                NewBMP = New Drawing.Bitmap(Image, _
                                            Int(Texture_Width_Old / 2), _
                                            Int(Texture_Height_Old / 2))

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP

            Case 0
                NewBMP = New Drawing.Bitmap(Image, _
                                            Texture_Width_Old, _
                                            Texture_Height_Old)

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP

            Case 1

                NewBMP = New Drawing.Bitmap(Image, _
                                            Texture_Width_Old * 2, _
                                            Texture_Height_Old * 2)

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP

            Case 2
                NewBMP = New Drawing.Bitmap(Image, _
                                            Texture_Width_Old * 3, _
                                            Texture_Height_Old * 3)

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP

            Case 3

                NewBMP = New Drawing.Bitmap(Image, _
                                            Texture_Width_Old * 4, _
                                            Texture_Height_Old * 4)

                NewGraph = Drawing.Graphics.FromImage(NewBMP)

                NewGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                NewGraph.Dispose()

                PictureControl.Image = NewBMP
        End Select

        ' The replaced preview is released; an unchanged one stays.
        If Not PictureControl.Image Is OldImage Then OldImage.Dispose()
    End Function

    ''' <summary>
    ''' Only the first True flag counts, in the order BMP, JPG, PNG. Because BMP defaults to True, a
    ''' JPG or PNG result needs BMP passed as False. With all three False no branch runs and Nothing
    ''' is returned.
    ''' </summary>
    Public Shared Function Convert(ByVal FilePath As String,
                                   Optional ByVal BMP As Boolean = True,
                                   Optional ByVal JPG As Boolean = False,
                                   Optional ByVal PNG As Boolean = False)

        Dim AppTxdConverter As New Winsar_Pes.WinsarPes

        If BMP = True Then

            AppTxdConverter.Winsar_DDS2BMP(FilePath)

            ' When tmp lacks the expected name, the file at FilePath plus .bmp (car.dds.bmp for
            ' car.dds) is renamed to car.bmp. RenameFile keeps that file's folder, so the returned
            ' tmp path matches only when FilePath lies in tmp.
            If Not File.Exists(Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".bmp") Then
                My.Computer.FileSystem.RenameFile(FilePath & ".bmp", _
                                                  Path.GetFileNameWithoutExtension(FilePath) & ".bmp")
            End If

            Return Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".bmp"

        ElseIf JPG = True Then

            AppTxdConverter.Winsar_DDS2JPG(FilePath)

            If Not File.Exists(Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".jpg") Then
                My.Computer.FileSystem.RenameFile(FilePath & ".jpg", _
                                                  Path.GetFileNameWithoutExtension(FilePath) & ".jpg")
            End If


            Return Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".jpg"

        ElseIf PNG = True Then
            AppTxdConverter.Winsar_DDS2PNG(FilePath)

            If Not File.Exists(Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".png") Then
                My.Computer.FileSystem.RenameFile(FilePath & ".png", _
                                                  Path.GetFileNameWithoutExtension(FilePath) & ".png")
            End If

            Return Application.StartupPath & "\tmp\" & Path.GetFileNameWithoutExtension(FilePath) & ".png"
        End If
    End Function

    Public Shared Function HD_DDSGenerator(ByVal Filepath As String, _
                                           ByVal Width As Integer,
                                           ByVal Height As Integer)

        ' Path.GetFullPath resolves a relative Filepath against the current directory.
        Dim Source As New Bitmap(Path.GetFullPath(Filepath))
        Dim Resized As New Bitmap(Source, Width, Height)

        Resized.Save(Path.GetFullPath(Application.StartupPath & _
                     "\tmp\" & _
                     Path.GetFileNameWithoutExtension(Filepath) & ".png"))

        ' Both bitmaps are released before the PNG is read back. A Bitmap loaded from a file keeps
        ' that file open, so disposing Source also frees the input.
        Resized.Dispose()
        Source.Dispose()

        ' The PNG is read from disk twice, once for the data and once for its length, and handed
        ' to DevIL as an in-memory PNG.
        Il.ilLoadL(Il.IL_PNG, _
                   File.ReadAllBytes(Application.StartupPath & _
                                     "\tmp\" & _
                                     Path.GetFileNameWithoutExtension(Filepath) & ".png"), _
                   File.ReadAllBytes(Application.StartupPath & _
                                     "\tmp\" & _
                                     Path.GetFileNameWithoutExtension(Filepath) & ".png").Length)


        ' DXT5 is set before saving so the DDS encoder compresses with that format.
        Il.ilSetInteger(Il.IL_DXTC_FORMAT, _
                        Il.IL_DXT5)

        ' An earlier output is removed first, because DevIL does not overwrite an existing file
        ' unless overwriting is enabled, and this code does not enable it.
        If File.Exists(Application.StartupPath & _
                       "\tmp\HD - " & _
                       Path.GetFileNameWithoutExtension(Filepath) & _
                       ".dds") Then

            File.Delete(Application.StartupPath & _
                        "\tmp\HD - " & _
                        Path.GetFileNameWithoutExtension(Filepath) & _
                        ".dds")

        End If

        Il.ilSaveImage(Application.StartupPath & _
                       "\tmp\HD - " & _
                       Path.GetFileNameWithoutExtension(Filepath) & _
                       ".dds")

        ' Example: Filepath C:\in\car.bmp at 1024 by 1024 leaves tmp\car.png behind and returns
        ' the tmp path of HD - car.dds.
        Return Application.StartupPath & _
               "\tmp\HD - " & _
               Path.GetFileNameWithoutExtension(Filepath) & _
               ".dds"

    End Function

#End Region

End Class
