''' <summary>
''' Fills the Info list with three entries on load and selects the first; afterwards, choosing the
''' second or third entry makes one of two other forms visible.
''' </summary>
Public Class Services

    Private Sub Services_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Informatique As String = "Informatiques"
        Dim InitInfo As String = "Initiation"
        Dim MicroWord As String = "Word"

        Info.Items.AddRange(New String() {Informatique, InitInfo, MicroWord})

        ' Setting index 0 raises SelectedIndexChanged, but no branch handles index 0, so loading
        ' opens no other form.
        Info.SelectedIndex = 0
    End Sub


    Private Sub Info_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Info.SelectedIndexChanged

        ' Index 1 is the "Initiation" entry and index 2 is "Word".
        If Info.SelectedIndex = 1 Then

            My.Forms.JeuxPFNbrePair.Visible = True

        End If

        If Info.SelectedIndex = 2 Then


            My.Forms.JeuxPFNbreImpair.Visible = True

        End If

    End Sub

End Class
