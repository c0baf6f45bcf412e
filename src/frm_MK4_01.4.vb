Imports MKclass

Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires every time this form regains focus, such as after a dialog closes, not only
    ''' once at startup. Anything added here runs again on each return to the form.
    ''' </summary>
    Private Sub frm_MK4_01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
End Class
