''' <summary>
''' Last page of Nouveau_Site: the summary of the name (Label5), folder (Label6) and address
''' (Label7), filled by the wizard when the page is shown.
''' </summary>
Public Class Nouveau_Site_3

End Class
