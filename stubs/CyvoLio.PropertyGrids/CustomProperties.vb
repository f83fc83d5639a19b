' Stand-in for the row types of the outside library CyvoLio.PropertyGrids (the Item collection,
' its rows, CustomChoices and UIFilenameEditor): each row is shown by the grid through a custom
' type descriptor, grouped by its category, with the editor its value's type calls for.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms

Namespace CyvoLio.PropertyGrids.PropertyGrids

    ''' <summary>One row of the grid.</summary>
    Public Class CustomProperty
        Public Property Name As String
        ''' <summary>Keeps the type it is given: a Color, a Boolean or a String.</summary>
        Public Property Value As Object
        Public Property Category As String
        ''' <summary>A drop-down list of values for the row.</summary>
        Public Property Choices As CustomChoices
        ''' <summary>True makes the row pick a file name with a dialog, filtered by FileNameFilter.</summary>
        Public Property UseFileNameEditor As Boolean
        Public Property FileNameDialogType As UIFilenameEditor.FileDialogType
        Public Property FileNameFilter As String
        Public Property IsPercentage As Boolean
        Friend Lecture_Seule As Boolean
        Friend Description As String
        Friend Visible As Boolean
    End Class

    ''' <summary>The rows, in the order added; the grid reads them as the properties of one object.</summary>
    Public Class CustomPropertyCollection
        Inherits CustomTypeDescriptor

        Private ReadOnly Liste As New List(Of CustomProperty)

        Public Sub Add(ByVal Name As String, ByVal Value As Object, ByVal [ReadOnly] As Boolean, ByVal Category As String, ByVal Description As String, ByVal Visible As Boolean)
            Liste.Add(New CustomProperty With {.Name = Name, .Value = Value, .Lecture_Seule = [ReadOnly], .Category = Category, .Description = Description, .Visible = Visible})
        End Sub

        Public Sub Clear()
            Liste.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As CustomProperty
            Get
                Return Liste(Index)
            End Get
        End Property

        Public Overrides Function GetProperties() As PropertyDescriptorCollection
            Return GetProperties(Nothing)
        End Function

        Public Overrides Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection
            ' Each row gets a descriptor named by its index, so rows of the same name in
            ' different categories stay apart.
            Return New PropertyDescriptorCollection((From i In Enumerable.Range(0, Liste.Count) Where Liste(i).Visible Select New CustomPropertyDescriptor(Liste(i), i)).ToArray)
        End Function

        Public Overrides Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object
            Return Me
        End Function

    End Class

    Friend Class CustomPropertyDescriptor
        Inherits PropertyDescriptor

        Private ReadOnly Propriete As CustomProperty

        Public Sub New(ByVal Propriete As CustomProperty, ByVal Index As Integer)
            MyBase.New("Item" & Index, Nothing)
            Me.Propriete = Propriete
        End Sub

        Public Overrides ReadOnly Property DisplayName As String
            Get
                Return Propriete.Name
            End Get
        End Property

        Public Overrides ReadOnly Property Category As String
            Get
                Return Propriete.Category
            End Get
        End Property

        Public Overrides ReadOnly Property Description As String
            Get
                Return Propriete.Description
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return GetType(CustomPropertyCollection)
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return Propriete.Lecture_Seule
            End Get
        End Property

        ''' <summary>The type of the row's value now, so the grid converts an edit back to it.</summary>
        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return If(Propriete.Value Is Nothing, GetType(String), Propriete.Value.GetType)
            End Get
        End Property

        Public Overrides ReadOnly Property Converter As TypeConverter
            Get
                If Propriete.Choices IsNot Nothing Then Return New ChoicesConverter(Propriete.Choices)
                Return TypeDescriptor.GetConverter(PropertyType)
            End Get
        End Property

        Public Overrides Function GetEditor(ByVal editorBaseType As Type) As Object
            If Propriete.UseFileNameEditor AndAlso editorBaseType Is GetType(UITypeEditor) Then Return New UIFilenameEditor(Propriete.FileNameFilter)
            Return TypeDescriptor.GetEditor(PropertyType, editorBaseType)
        End Function

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return Propriete.Value
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            Propriete.Value = value
            OnValueChanged(component, EventArgs.Empty)
        End Sub

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return False
        End Function

    End Class

    ''' <summary>The values a row offers, in the array's order.</summary>
    Public Class CustomChoices

        Friend ReadOnly Valeurs() As String
        Friend ReadOnly Exclusif As Boolean

        ''' <param name="Exclusif">True allows only the listed values; False lets other text be typed.</param>
        Public Sub New(ByVal Valeurs() As String, ByVal Exclusif As Boolean)
            Me.Valeurs = Valeurs
            Me.Exclusif = Exclusif
        End Sub

    End Class

    Friend Class ChoicesConverter
        Inherits StringConverter

        Private ReadOnly Choix As CustomChoices

        Public Sub New(ByVal Choix As CustomChoices)
            Me.Choix = Choix
        End Sub

        Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
            Return Choix.Exclusif
        End Function

        Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As StandardValuesCollection
            Return New StandardValuesCollection(Choix.Valeurs)
        End Function

    End Class

    ''' <summary>Picks a file name for a row with a file dialog.</summary>
    Public Class UIFilenameEditor
        Inherits UITypeEditor

        Public Enum FileDialogType
            OpenFileDialog
        End Enum

        Private ReadOnly Filtre As String

        Friend Sub New(ByVal Filtre As String)
            Me.Filtre = Filtre
        End Sub

        Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
            Return UITypeEditorEditStyle.Modal
        End Function

        Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
            Using Dialogue As New OpenFileDialog
                If Not String.IsNullOrEmpty(Filtre) Then Dialogue.Filter = Filtre
                If Dialogue.ShowDialog = DialogResult.OK Then Return Dialogue.FileName
            End Using
            Return value
        End Function

    End Class

End Namespace
