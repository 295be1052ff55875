' Lets the user open a binary file, list its data blocks, preview and zoom the WE00 texture
' blocks, and rebuild the file with regenerated textures at a chosen size. All working files live
' in a tmp folder under the startup path. Each block's files are named after its list item text
' plus suffixes such as .dds, .dds.bmp and .bmp. The shared FileOpened flag gates
' StartProcess_Click, so a file must be opened before a rebuild runs. ZlibNeed is passed unchanged
' into the final Genrate call.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Tao.DevIl
Imports Telerik.WinControls.UI
Imports Telerik

Public Class Mainform

    ''' <summary>
    ''' Set to True after a successful open and cleared when the user chooses to save, so a rebuild
    ''' after saving requires opening a file again.
    ''' </summary>
    Public Shared FileOpened As Boolean = False
    ''' <summary>
    ''' Only read in this class, as the last argument of the final Genrate call; it defaults to
    ''' False.
    ''' </summary>
    Public Shared ZlibNeed As Boolean

    ''' <summary>
    ''' DevIL must be initialised with ilInit before any image call is made through it, so this runs
    ''' once when the form is built.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Il.ilInit()

    End Sub

    Private Sub Mainform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Either branch leaves an empty tmp folder, so files left from an earlier run are never
        ' mistaken for blocks of the newly opened file.
        If IO.Directory.Exists(Application.StartupPath & "\tmp") Then
            IO.Directory.Delete(Application.StartupPath & "\tmp", True)
            IO.Directory.CreateDirectory(Application.StartupPath & "\tmp")
        Else
            IO.Directory.CreateDirectory(Application.StartupPath & "\tmp")
        End If

        Manager.Notify("Welcome To HD Studio 13", 5000, ToolTipIcon.Info)
    End Sub

    Private Sub OpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFile.Click

        ' The opened file is expected at tmp\File.bin, the path given to Manager.Open, and nothing
        ' below runs unless Open returns True.
        If Manager.Open("OPEN FILE", "Binary File (*.bin)|*.bin", Application.StartupPath & "\tmp\File.bin", True) = True Then

            FileOpened = True
            ' Anlyse gets that path and the list to fill; the rest of the form treats each item's
            ' text as a file name inside tmp.
            binFile.Anlyse(Application.StartupPath & "\tmp\File.bin", DataBlock_List)

            Manager.ClearPicturebox(Texturebox)
            ' Selecting the first WE00 block raises SelectedIndexChanged, which shows its preview;
            ' if there is no such block, nothing is selected and the cleared picture box stays
            ' empty.
            For i = 0 To DataBlock_List.Items.Count - 1

                If InStr(DataBlock_List.Items.Item(i).ToString, "WE00") Then
                    DataBlock_List.SelectedIndex = i
                    Exit For
                End If
            Next

        End If

    End Sub

    Private Sub DataBlock_List_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles DataBlock_List.SelectedIndexChanged

        If IsNothing(DataBlock_List.SelectedItem) Then
            Exit Sub
        End If

        ' InStr returns the match position or 0, so any item whose name contains WE00 anywhere
        ' counts as a texture block.
        If InStr(DataBlock_List.SelectedItem.ToString, "WE00") Then

            ' The returned path is loaded through ImageLocation, which reads the image from disk
            ' rather than holding a Bitmap in this class.
            Dim Final_File As String = Texture.Convert(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString & ".dds", True, False, False)

            Manager.ClearPicturebox(Texturebox)
            Texturebox.ImageLocation = IO.Path.GetFullPath(Final_File)
            txtBlockType.Text = "WE00"

        Else
            ' Every block without WE00 in its name is labelled KTMDL and gets no preview.
            txtBlockType.Text = "KTMDL"
            Manager.ClearPicturebox(Texturebox)

        End If


        ' The size reported is that of the raw block file with no extension, not of its .dds or
        ' preview files.
        txtBlockSize.Text = Manager.GetFileSize(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString) & " BYTE(S)"
    End Sub

    ''' <summary>
    ''' Shares its body with TextureZoom_ValueChanged, so the zoom redraws whichever way the control
    ''' changes.
    ''' </summary>
    Private Sub TextureZoom_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles TextureZoom.Scroll

        If IsNothing(DataBlock_List.SelectedItem) Then
            Exit Sub
        End If

        ' Blocks without a .bmp preview, such as KTMDL ones, are skipped instead of throwing on
        ' the Bitmap constructor.
        If Not IO.File.Exists(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString & ".bmp") Then
            Exit Sub
        End If

        ' Disposing the bitmap when Zoom returns releases the lock GDI+ keeps on the source file
        ' while a file-based Bitmap is alive.
        Using Textureimage As New Bitmap(IO.Path.GetFullPath(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString & ".bmp"))
            Texture.Zoom(Texturebox, Textureimage, TextureZoom.Value, Textureimage.Width, Textureimage.Height)
        End Using


    End Sub

    Private Sub TextureZoom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextureZoom.ValueChanged

        If IsNothing(DataBlock_List.SelectedItem) Then
            Exit Sub
        End If

        If Not IO.File.Exists(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString & ".bmp") Then
            Exit Sub
        End If

        Using Textureimage As New Bitmap(IO.Path.GetFullPath(Application.StartupPath & "\tmp\" & DataBlock_List.SelectedItem.ToString & ".bmp"))
            Texture.Zoom(Texturebox, Textureimage, TextureZoom.Value, Textureimage.Width, Textureimage.Height)
        End Using
    End Sub

    Private Sub StartProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartProcess.Click
        If FileOpened = False Then Exit Sub

        ' Both sizes must be multiples of 4: for example, width 1026 gives Mod 4 = 2 and is
        ' rejected, while 1024 gives 0 and passes.
        Dim WidthMod = CInt(spineditorWidth.Value Mod 4)
        Dim HeightMod = CInt(spineditorHeight.Value Mod 4)
        If WidthMod <> 0 Or HeightMod <> 0 Then
            MsgBox("Invalid size for texture", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' The three arrays run parallel to list positions; entries for blocks that are not WE00
        ' stay Nothing.
        Dim NewDdsFiles(DataBlock_List.Items.Count - 1) As String
        Dim NewWE00Files(DataBlock_List.Items.Count - 1) As String
        Dim OldFiles(DataBlock_List.Items.Count - 1) As String

        Dim SaveFile As Boolean = False
        ' Answering No keeps FileOpened True, so the process can be run again without reopening.
        If MsgBox("Do you want to save the file ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SaveFile = True
            FileOpened = False
        End If

        ' In this mode every WE00 block is regenerated at the new size.
        If toggleAllTextures.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then

            For i = 0 To DataBlock_List.Items.Count - 1
                OldFiles(i) = DataBlock_List.Items.Item(i).ToString
                If InStr(DataBlock_List.Items.Item(i).ToString, "WE00") Then

                    ' An existing .dds.bmp for the block is used as the source; otherwise the
                    ' block's .dds is converted first and the converted file is used.
                    If System.IO.File.Exists(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds.bmp") Then

                        NewDdsFiles(i) = Texture.HD_DDSGenerator(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds.bmp", _
                                                              Int(spineditorWidth.Value), Int(spineditorHeight.Value))

                        ' This two-argument Genrate takes the new .dds and the original block path
                        ' and returns the path of the new block file.
                        NewWE00Files(i) = binFile.Genrate(NewDdsFiles(i), Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString)

                    Else
                        Dim Final_File As String = Texture.Convert(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds", True, False, False)
                        NewDdsFiles(i) = Texture.HD_DDSGenerator(Final_File, Int(spineditorWidth.Value), Int(spineditorHeight.Value))
                        NewWE00Files(i) = binFile.Genrate(NewDdsFiles(i), Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString)
                    End If

                End If
            Next

            ' This overload builds the output at tmp\Final from the old block names and the new
            ' paths; the returned name goes to Manager.Save only when the user chose to save.
            Dim FinalName As String = binFile.Genrate(Application.StartupPath & "\tmp\Final", OldFiles, NewWE00Files, NewDdsFiles, SaveFile, ZlibNeed)
            If SaveFile Then Manager.Save("SAVE FILE", "Binary File (*.bin)|*.bin", FinalName)


        Else

            ' In single mode only the selected block is regenerated. For example, with items
            ' [WE00a, KTMDL, WE00b] and index 2 selected, WE00b is rebuilt, WE00a gets its
            ' existing file paths, and KTMDL only fills OldFiles.
            Dim CurrentPos = DataBlock_List.SelectedIndex
            For i = 0 To DataBlock_List.Items.Count - 1

                OldFiles(i) = DataBlock_List.Items.Item(i).ToString

                ' This tests the selected block, not block i. If nothing is selected or the selection
                ' is not a WE00 block, the message shows on the first pass and nothing is generated.
                If CurrentPos >= 0 AndAlso InStr(DataBlock_List.Items.Item(CurrentPos).ToString, "WE00") Then

                    If i = CurrentPos Then
                        If System.IO.File.Exists(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds.bmp") Then

                            NewDdsFiles(i) = Texture.HD_DDSGenerator(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds.bmp", _
                                                                  Int(spineditorWidth.Value), Int(spineditorHeight.Value))

                            NewWE00Files(i) = binFile.Genrate(NewDdsFiles(i), Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString)

                        Else
                            Dim Final_File As String = Texture.Convert(Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds", True, False, False)
                            NewDdsFiles(i) = Texture.HD_DDSGenerator(Final_File, Int(spineditorWidth.Value), Int(spineditorHeight.Value))
                            NewWE00Files(i) = binFile.Genrate(NewDdsFiles(i), Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString)
                        End If


                    Else
                        ' Other WE00 blocks point at their current .dds and block files, so the
                        ' final Genrate receives them unchanged.
                        If InStr(DataBlock_List.Items.Item(i).ToString, "WE00") Then
                            NewDdsFiles(i) = Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString & ".dds"
                            NewWE00Files(i) = Application.StartupPath & "\tmp\" & DataBlock_List.Items.Item(i).ToString
                        End If

                    End If
                Else
                    MsgBox("Can't start process for KTMDL data (s)", MsgBoxStyle.Exclamation)
                    ' Leaving here skips the final Genrate, so no output file is produced.
                    Exit Sub
                End If

            Next


            Dim FinalName As String = binFile.Genrate(Application.StartupPath & "\tmp\Final", OldFiles, NewWE00Files, NewDdsFiles, SaveFile, ZlibNeed)
            If SaveFile Then Manager.Save("SAVE FILE", "Binary File (*.bin)|*.bin", FinalName)

        End If
    End Sub

    Private Sub Mainform_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Notify.Dispose()
    End Sub

    Private Sub RadLiveTileElement4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadLiveTileElement4.Click
        Shell("explorer.exe https://fanpage.example/CorvinDale", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub RadLiveTileElement2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadLiveTileElement2.Click
        MsgBox("Special Thanks To " & vbNewLine & _
               "Northwind co." & vbNewLine & _
               "Modhaven (Elia)" & vbNewLine & _
               "Tavio" & vbNewLine & _
               "Mr. Daren Holt" & vbNewLine & _
               "Mr. Kiran Voss" & vbNewLine & _
               "Pixelkey77", MsgBoxStyle.Information)
    End Sub


    Private Sub RadLabelElement2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadLabelElement2.Click
        ' The note opens with its associated program only if it exists; when it is missing, the
        ' click does nothing.
        If File.Exists(Application.StartupPath & "\ReleaseNote.txt") Then
            Process.Start(Application.StartupPath & "\ReleaseNote.txt")
        End If
    End Sub
End Class
