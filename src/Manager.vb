' Shared helpers for file dialogs and user notices around a working folder named tmp under the
' application's startup path. Open lets the user pick a file and, when asked, copies it to a
' caller-given path after recreating tmp empty. Save copies a working file out to a location the
' user chooses. Both report success through Notify, which shows a balloon tip on the main form's
' notification icon.
Imports System.IO
Public Class Manager 

#Region "File"
    Public Overloads Shared Function Open(ByVal Title As String,
                                          ByVal Filter As String,
                                          ByVal Path As String,
                                          Optional ByVal Copy As Boolean = True)

        ' With Copy False the dialog only reports whether the user confirmed; nothing is copied
        ' and tmp is left as it is.
        If Copy = False Then
            Path = ""
        End If

        Using Dialog As New OpenFileDialog
            With Dialog
                .Title = Title
                .Filter = Filter
                If .ShowDialog = DialogResult.OK Then

                    If Copy = True Then
                        ' The chosen file is read before tmp is reset, since it may lie in tmp itself.
                        Dim Chosen As Byte() = File.ReadAllBytes(.FileName)
                        ' Path is cleared first and tmp is then recreated empty, which drops any
                        ' earlier working files. The write comes last so the copy survives the
                        ' reset even when Path lies inside tmp.
                        If File.Exists(Path) Then
                            File.Delete(Path)
                        End If

                        If Directory.Exists(Application.StartupPath & "\tmp") Then
                            Directory.Delete(Application.StartupPath & "\tmp", True)
                            Directory.CreateDirectory(Application.StartupPath & "\tmp")
                        Else
                            Directory.CreateDirectory(Application.StartupPath & "\tmp")
                        End If

                        File.WriteAllBytes(Path, Chosen)

                        Manager.Notify("File Successfully Opened",
                                       5000,
                                       ToolTipIcon.Info)
                    End If

                    ' True means the user confirmed the dialog, whether or not a copy was made;
                    ' cancelling returns False.
                    Return True
                End If
            End With
        End Using
        Return False
    End Function

    Public Overloads Shared Function Save(ByVal Title As String,
                                          ByVal Filter As String,
                                          ByVal Path As String)
        With New SaveFileDialog
            .Title = Title
            .Filter = Filter
            If .ShowDialog = DialogResult.OK Then
                ' The working file at Path is copied out and stays in place.
                FileCopy(Path, .FileName)

                Manager.Notify("File Successfully Saved",
                               5000,
                               ToolTipIcon.Info)

                Return True
            End If
        End With
    End Function

    Public Shared Function ClearPicturebox(ByVal Picturebox As PictureBox)
        ' The image is disposed before the reference is cleared, so its resources are released at
        ' once rather than left to the garbage collector.
        If Not Picturebox.Image Is Nothing Then
            Picturebox.Image.Dispose()
            Picturebox.Image = Nothing
        End If
    End Function

    Public Shared Function Notify(ByVal Text As String,
                                  Optional ByVal TimeOut As Integer = 5000,
                                  Optional ByVal TipIcon As ToolTipIcon = ToolTipIcon.Info)

        Mainform.Notify.BalloonTipIcon = TipIcon
        Mainform.Notify.BalloonTipText = Text
        Mainform.Notify.ShowBalloonTip(TimeOut)
    End Function

    Public Shared Function GetFileSize(ByVal Filepath As String) As Long
        Dim mFile As FileInfo = New FileInfo(Filepath)
        ' Length is in bytes; for a missing file FileInfo.Length throws.
        GetFileSize = mFile.Length
    End Function
#End Region

End Class
