''' <summary>
''' Lets the user pick a list entry or type text, and stores the result in strText before closing.
''' Choosing an entry copies it into txt3. OK returns txt3's text; Cancel and force exit return the
''' first list entry, and force exit also sets forceFlag.
''' </summary>
Public Class frmDialog
    Public SelectTextX As Integer
    Public SelectTextY As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        If txt3.Text <> "" Then
            strText = txt3.Text
        Else
            ' An empty txt3 falls back to the first list entry, the same value Cancel returns.
            strText = lstText.Items(0).ToString
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        strText = lstText.Items(0).ToString
        Me.Close()
    End Sub

    Private Sub lstText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstText.SelectedIndexChanged
        txt3.Text = lstText.Text
    End Sub

    Private Sub btnForceExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForceExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        strText = lstText.Items(0).ToString
        forceFlag = True
        Me.Close()
    End Sub

    Private Sub frmDialog_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Keeps the form at least 302 by 240, so a smaller resize snaps back to these bounds.
        If Me.Width <= 302 Then Me.Width = 302
        If Me.Height <= 240 Then Me.Height = 240
    End Sub

    Private Sub txt1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt1.MouseMove
        ' SelectTextX is the start index and SelectTextY the length, so this selection is
        ' reapplied on every mouse move over txt1.
        txt1.Select(SelectTextX, SelectTextY)
    End Sub
End Class
