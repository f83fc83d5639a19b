Imports System.IO
''' <summary>
''' Preview of the file selected in the error list's file page (box_Validation.ListView2): its
''' name, its size and, for an image, the picture. Label1 and Label2 are the captions, Label3 and
''' Label4 the values.
''' </summary>
Public Class Box_Validation_Apercu_Fichier

    ''' <summary>
    ''' Shows a file; Chemin is its path on disk, or Nothing for no picture.
    ''' </summary>
    Public Sub Afficher(ByVal Nom As String, ByVal Taille As String, ByVal Chemin As String)
        Me.Label3.Text = Nom
        Me.Label4.Text = Taille
        If Me.PictureBox1.Image IsNot Nothing Then
            Me.PictureBox1.Image.Dispose()
            Me.PictureBox1.Image = Nothing
        End If
        If Chemin IsNot Nothing Then
            Select Case Path.GetExtension(Chemin).ToLower
                Case ".png", ".gif", ".jpg", ".jpeg", ".bmp", ".ico"
                    Try
                        ' A copy of the picture, so the file is not held open.
                        Using Flux As New MemoryStream(File.ReadAllBytes(Chemin))
                            Using Lue As Image = Image.FromStream(Flux)
                                Me.PictureBox1.Image = New Bitmap(Lue)
                            End Using
                        End Using
                    Catch
                        ' A file that is no readable picture shows no preview.
                    End Try
            End Select
        End If
    End Sub

End Class
