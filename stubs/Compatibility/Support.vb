' Stand-in for the VB6 compatibility library, which is not to be had here: only the members that
' DTOTest calls.
Imports System.Windows.Forms

Public Enum FormShowConstants
    Modal = 1
End Enum

Public Module Support

    ''' <summary>
    ''' A modal form is shown as a dialog of its owner. Mono leaves the owner disabled when the
    ''' dialog ends by Hide, as many of these forms' buttons end it, so the owner is enabled again.
    ''' </summary>
    Public Sub ShowForm(ByVal Form As Form, ByVal Modal As FormShowConstants, ByVal OwnerForm As Form)
        If Modal = FormShowConstants.Modal Then
            Form.ShowDialog(OwnerForm)
            OwnerForm.Enabled = True
        Else
            Form.Show(OwnerForm)
        End If
    End Sub

    Public Function GetItemString(ByVal Combo As ComboBox, ByVal Index As Integer) As String
        Return Combo.GetItemText(Combo.Items(Index))
    End Function

End Module
