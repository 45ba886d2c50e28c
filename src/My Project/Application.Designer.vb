Namespace My
    ' The program starts through the Visual Basic application framework (MyType WindowsForms),
    ' with the default instance of frmFileHandling as its main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.File_Handling_VB.frmFileHandling
        End Sub
    End Class
End Namespace
