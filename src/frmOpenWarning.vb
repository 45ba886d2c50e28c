''' <summary>
''' Shown before another file is opened over unsaved changes; Don't Save goes straight to the open
''' dialog.
''' </summary>
Public Class frmOpenWarning
    Private Sub frmOpenWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'When the form is loaded show warning message
        lblWarningMessage.Text = "Do you want to save '" & frmFileHandling.Text & "'?"
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Save without closing the main form, then open a file as Don't Save does
        frmFileHandling.saveDocument(False)
        btnDontSave_Click(sender, e)
    End Sub

    Private Sub btnDontSave_Click(sender As Object, e As EventArgs) Handles btnDontSave.Click
        Me.Close()
        'Show the open dialog box
        'If the user picked a file and its name is not an empty string then call the get data function to read the data in the file
        If frmFileHandling.open1.ShowDialog() = DialogResult.OK AndAlso frmFileHandling.open1.FileName <> "" Then
            frmFileHandling.getData()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
