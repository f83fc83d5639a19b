''' <summary>
''' The error dialog behind every Catch: the caller sets Err, then calls ShowDialog. The message and
''' the stack of the exception are shown as soon as Err is set, so the dialog opens on them.
''' </summary>
Public Class Deboguer

    Private _Err As Exception

    Public Property Err() As Exception
        Get
            Return _Err
        End Get
        Set(ByVal value As Exception)
            _Err = value
            If value Is Nothing Then Exit Property
            Label1.Text = value.Message
            TextBox1.Text = value.ToString()
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
