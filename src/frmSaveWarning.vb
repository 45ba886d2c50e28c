''' <summary>
''' Shown before the editor closes with unsaved changes; the prompt uses the editor's title.
''' </summary>
Public Class frmSaveWarning

    Private Sub frmSaveWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'When the form is loaded show warning message
        lblWarningMessage.Text = "Do you want to save '" & frmFileHandling.Text & "'?"
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Close()
        'Call save function and tell it to close the form after it's finished saving
        frmFileHandling.saveDocument(True)

    End Sub

    Private Sub btnDontSave_Click(sender As Object, e As EventArgs) Handles btnDontSave.Click
        'Delete all temporary files and close both forms
        Call frmFileHandling.prepareToClose()
        frmFileHandling.Close()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
