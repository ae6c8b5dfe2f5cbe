''' <summary>
''' Frequency track runs 100-750, i.e. tenths of Hz for 10.0-75.0.
''' </summary>
Public Class Frm_Mains_Option

    Private Sub Frm_Mains_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
