''' <summary>
''' Grid column whose constructor installs a ProgressCell as the template, and whose template setter
''' screens replacement cells.
''' </summary>
Public Class ProgressColumn
    Inherits DataGridViewColumn
    Public Sub New()
        MyBase.New(New ProgressCell())
    End Sub
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing passes through; otherwise the value's runtime type must be ProgressCell or a
            ' type it derives from.
            If value IsNot Nothing AndAlso Not value.GetType().IsAssignableFrom(GetType(ProgressCell)) Then
                Throw New InvalidCastException("Must be a ProgressCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
