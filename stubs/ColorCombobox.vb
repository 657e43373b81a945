' Stand-in for the mkc_ColorCombobox colour drop-down, which no registry serves: a ComboBox that
' lists the named colours and gives the chosen one as SelectedColor (Color.Empty when none).
Imports System.Drawing
Imports System.Windows.Forms

Namespace mkc_ColorCombobox
    Public Class mkc_ColorCombobox
        Inherits ComboBox

        Public Enum ColorEnum
            Base
        End Enum

        Public Enum FocusStyleEnum
            complete_control
        End Enum

        Public Property ColorType As ColorEnum
        Public Property FocusStyle As FocusStyleEnum

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each k As KnownColor In [Enum].GetValues(GetType(KnownColor))
                If Not Color.FromKnownColor(k).IsSystemColor Then Items.Add(k.ToString)
            Next
        End Sub

        Public Property SelectedColor As Color
            Get
                If SelectedItem Is Nothing Then Return Color.Empty
                Return Color.FromName(SelectedItem)
            End Get
            Set(ByVal value As Color)
                SelectedItem = value.Name
            End Set
        End Property
    End Class
End Namespace
