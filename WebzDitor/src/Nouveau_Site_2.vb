''' <summary>
''' Second page of Nouveau_Site: the FTP host (TextBox1), user name (TextBox2) and password
''' (TextBox3).
''' </summary>
Public Class Nouveau_Site_2

End Class
