' Keeps the state of a form's controls (a text box, two radio buttons, a check box, a combo box, a
' picture box and a trackbar that sizes a drawn circle) in a line-based .fhvb text file. saveData
' writes one value per line, and getData reads the values back in the same order, so the two must
' always change together. A single changed flag is set by changeMade from the edit handlers and
' cleared after a save or a load. It drives the "*" in the title and the FormClosing check. The
' save dialog's FileName serves as the current document path: getData copies the opened path into
' it, so saveDocument saves in place without asking.
Imports System.IO
Public Class frmFileHandling
    Const formName As String = "File Handling"
    Const filetype As String = "FHVB file|*.fhvb" 'my own file type
    Const helpFileName As String = "File handling help.chm"
    Dim pictureWidth As Integer = 86 'initial width of the picturebox
    Dim pictureHeight As Integer = 77 'initial height of the picturebox
    Const sliderLength As Integer = 100 'length of the trackbar
    Const circleHorizontal As Integer = 342
    Const circleVertical As Integer = 72
    Dim theCircleEdge, theCircleFill As Rectangle
    ''' <summary>
    ''' Also guards closing: while True, FormClosing cancels the close until prepareToClose clears
    ''' it.
    ''' </summary>
    Dim changed As Boolean = False 'stores if any change (other than opening a new file) was made to the file
    ''' <summary>
    ''' Starts True even before any image is loaded. In that case BitmapToString catches the failure
    ''' and an empty line is written, which StringToBitmap turns back into Nothing on load.
    ''' </summary>
    Dim hasPicture As Boolean = True
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutFileHandlingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutFileHandlingToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    Private Sub saveAsDocument(closeForm As Boolean)
        'shows the dialog box to be used for saving, and save only in there is a file path specified by the user- pressing cancel in the dialogbox does not save anything
        If sve1.ShowDialog() = DialogResult.OK AndAlso sve1.FileName <> "" Then
            saveData(closeForm)
        End If
    End Sub

    Private Sub ToolStripSaveASButton_Click(sender As Object, e As EventArgs) Handles ToolStripSaveAsButton.Click
        saveAsDocument(False)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        saveAsDocument(False)
    End Sub

    Private Sub openDocument()
        If changed = True Then 'if any change was made to the previous file but the file is yet to be saved, show this dialog box to ask whether the user wants to save those changes or not
            frmOpenWarning.Show()
        Else 'Show the dialog box to open a file
            If open1.ShowDialog() = DialogResult.OK AndAlso open1.FileName <> "" Then 'if a file has been specified by the user
                ' getData reads from open1.FileName, which the dialog has just set.
                getData()
            End If
        End If
    End Sub
    Private Sub ToolStripopenButton_Click(sender As Object, e As EventArgs) Handles ToolStripOpenButton.Click
        openDocument()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        openDocument()
    End Sub

    ''' <summary>
    ''' With closeForm True the form closes after a successful save. A cancelled Save As leaves the
    ''' form open and changed still True.
    ''' </summary>
    Public Sub saveDocument(closeForm As Boolean)
        If sve1.FileName <> "" Then 'if it has previously been saved, it saves without showing any dialog
            saveData(closeForm)
        Else 'if it has not been saved before, it shows the save dialogbox to be saved as a new file
            saveAsDocument(closeForm)
        End If
    End Sub
    Private Sub saveData(closeForm As Boolean)
        ' File layout, one value per line: text, rdo1, rdo2, chk1, cbo1 text, height, width,
        ' "True"/"False", the base64 PNG only when "True", then the trackbar value. getData reads
        ' in exactly this order.
        Dim writer As New StreamWriter(sve1.FileName)
        writer.WriteLine(txtTextBox.Text)
        writer.WriteLine(rdo1.Checked)
        writer.WriteLine(rdo2.Checked)
        writer.WriteLine(chk1.Checked)
        writer.WriteLine(cbo1.Text)
        writer.WriteLine(pictureHeight)
        writer.WriteLine(pictureWidth)
        If hasPicture = True Then
            writer.WriteLine("True")
            writer.WriteLine(BitmapToString(pic1.Image))
        Else
            writer.WriteLine("False")
        End If
        writer.WriteLine(trackBar.Value)
        writer.Close()
        ' Resets the title to the bare file name, which also drops the "*" that changeMade
        ' appended.
        Text = getFileName(sve1.FileName)
        changed = False
        If closeForm = True Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Encodes the image as PNG bytes and then as base64 so it fits on a single line of the text
    ''' file.
    ''' </summary>
    Private Function BitmapToString(bmp As Bitmap) As String
        Try
            Dim ms As New MemoryStream()
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Private Sub ToolStripSaveButton_Click(sender As Object, e As EventArgs) Handles ToolStripSaveButton.Click
        saveDocument(False)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        saveDocument(False)
    End Sub

    ''' <summary>
    ''' Returns the file name without folder or extension. For example, "C:\docs\notes.fhvb" has its
    ''' slash at 7 and its dot at 13, so Substring(8, 5) gives "notes".
    ''' </summary>
    Public Function getFileName(filepath As String) As String
        Dim slashPosition, dotPosition As Integer
        slashPosition = filepath.LastIndexOf("\")
        dotPosition = filepath.LastIndexOf(".")
        ' For example, in "C:\dir.x\readme" the dot (6) comes before the last slash (8), so the
        ' dot position becomes the length and the whole "readme" is returned.
        If dotPosition <= slashPosition Then dotPosition = filepath.Length 'a name without an extension is kept whole
        Return filepath.Substring(slashPosition + 1, dotPosition - slashPosition - 1)
    End Function
    Private Sub changeMade()
        ' Appends "*" to the title only on the first change after a save or load, so repeated
        ' edits don't stack asterisks.
        If changed = False Then
            changed = True
            Text = Text & "*"
        End If
    End Sub

    Private Sub txtTextBox_TextChanged(sender As Object, e As EventArgs) Handles txtTextBox.TextChanged
        changeMade()
    End Sub

    Private Sub rdo1_Click(sender As Object, e As EventArgs) Handles rdo1.Click
        changeMade()
    End Sub

    Private Sub rdo2_Click(sender As Object, e As EventArgs) Handles rdo2.Click
        changeMade()
    End Sub

    Private Sub chk1_CheckStateChanged(sender As Object, e As EventArgs) Handles chk1.CheckStateChanged
        changeMade()
    End Sub

    Private Sub cbo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo1.SelectedIndexChanged
        changeMade()
    End Sub

    Private Sub frmFileHandling_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If changed = True Then 'if a change was made to the open file earlier,compain and ask the user whether to save or not
            ' The form then stays open; after prepareToClose clears the flag, a later Close passes
            ' through this handler untouched.
            e.Cancel = True 'don't close the form right now
            frmSaveWarning.Show()
        End If
    End Sub
    Public Sub prepareToClose()
        changed = False 'resets the changed indicator so next time the form is closed nothing else happens
    End Sub

    Private Sub frmFileHandling_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = formName
        sve1.Filter = "FHVB file|*.fhvb|All files|*.txt"
        open1.Filter = filetype
        ' Command() is the raw command line, so a file passed at start-up is loaded straight away.
        If Command() <> "" Then
            ' Takes off the quotes around the path, where there are any.
            open1.FileName = Command().Trim(""""c)
            getData()
        End If
        ' getData has already overwritten pictureWidth and pictureHeight from the file, so these
        ' lines apply the loaded size rather than the defaults.
        pic1.Width = pictureWidth
        pic1.Height = pictureHeight
        pic1.AllowDrop = True
        trackBar.Maximum = sliderLength
        trackBar.LargeChange = 20
    End Sub
    Public Sub getData()
        'open the selected file and insert the data into the respective places
        Using reader As New StreamReader(open1.FileName)
            txtTextBox.Text = reader.ReadLine()
            ' The text lines "True"/"False" and the numeric lines rely on VB's implicit string
            ' conversion into Boolean and Integer properties.
            rdo1.Checked = reader.ReadLine()
            rdo2.Checked = reader.ReadLine()
            chk1.Checked = reader.ReadLine()
            cbo1.Text = reader.ReadLine()
            pic1.Height = reader.ReadLine()
            pictureHeight = pic1.Height
            pic1.Width = reader.ReadLine()
            pictureWidth = pic1.Width
            Dim hasPictureText As String = reader.ReadLine()
            If hasPictureText = "True" Then
                pic1.Image = StringToBitmap(reader.ReadLine())
                addImage()
            Else
                removeImage()
            End If
            trackBar.Value = reader.ReadLine()
            Me.Invalidate(theCircleFill) 'Draws the circle fill
            Me.Invalidate(theCircleEdge)
        End Using


        Text = getFileName(open1.FileName)
        ' Makes a later plain Save write back to the file that was opened.
        sve1.FileName = open1.FileName
        changed = False
    End Sub

    Private Function StringToBitmap(stringImageData As String) As Bitmap

        Try
            Dim byteData As Byte() = Convert.FromBase64String(stringImageData)
            Dim ms As New MemoryStream(byteData)
            Return New Bitmap(ms)
        Catch ex As Exception
            ' Any line that is not valid base64 image data, including an empty one, yields
            ' Nothing, which leaves the picture box blank.
            Return Nothing
        End Try
    End Function


    Private Sub FileHandlingHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileHandlingHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start(helpFileName)
    End Sub

    Private Sub pic1_DragDrop(sender As Object, e As DragEventArgs) Handles pic1.DragDrop
        Dim box As PictureBox = CType(sender, PictureBox)
        Dim fileNames As String() = e.Data.GetData(DataFormats.FileDrop)
        If fileNames.Length = 0 Then
            Exit Sub
        End If
        Try
            box.Image = Image.FromFile(fileNames(0))
            ' Zoom shrinks an image that exceeds the stored box size in either dimension; for
            ' example, 100x50 in an 86x77 box zooms because 100 > 86. Smaller images are centred
            ' at their own size.
            If box.Image.Height > pictureHeight Or box.Image.Width > pictureWidth Then
                box.SizeMode = PictureBoxSizeMode.Zoom
            Else
                box.SizeMode = PictureBoxSizeMode.CenterImage
            End If
            CutToolStripMenuItem.Enabled = True
            CopyToolStripMenuItem.Enabled = True
            addImage()
        Catch ex As Exception
            ' Image.FromFile throws for files that aren't images, so the box keeps its earlier
            ' image and state.
            MsgBox("File is not a bitmap image", MsgBoxStyle.Exclamation, formName)
        End Try


    End Sub

    Private Sub pic1_DragEnter(sender As Object, e As DragEventArgs) Handles pic1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub pic1_MouseEnter(sender As Object, e As EventArgs) Handles pic1.MouseEnter

        ' Paste is offered when the clipboard holds a bitmap, or holds a file list whose chosen
        ' file loads as an image.
        If Clipboard.ContainsData(DataFormats.Bitmap) Or thereIsAPictureFileCopied() = True Then
            PasteToolStripMenuItem.Enabled = True
        Else
            PasteToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only the last file in the clipboard's drop list is tested. It is loaded and disposed at
    ''' once, just to see whether Image.FromFile accepts it; OutOfMemoryException is what that
    ''' method throws for non-image data.
    ''' </summary>
    Private Function thereIsAPictureFileCopied() As Object
        Dim selectedfile As String
        If Clipboard.ContainsFileDropList Then
            Dim files As Specialized.StringCollection
            files = Clipboard.GetFileDropList
            Dim fileNames As Specialized.StringEnumerator
            fileNames = files.GetEnumerator
            While fileNames.MoveNext
                selectedfile = fileNames.Current
            End While
        End If
        Try
            If selectedfile <> "" Then
                Dim sourceFile As Image = Image.FromFile(selectedfile)
                sourceFile.Dispose()
            Else
                Return False
            End If
        Catch ex As OutOfMemoryException
            Return False
        End Try
        Return True
    End Function

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        Dim previousImage As Image = pic1.Image
        Try
            ' When the clipboard has no image, GetImage returns Nothing and the Height check below
            ' throws. This sends control into the catch, which falls back to the last copied file.
            pic1.Image = Clipboard.GetImage
            If pic1.Image.Height > pictureHeight Or pic1.Image.Width > pictureWidth Then
                pic1.SizeMode = PictureBoxSizeMode.Zoom
            Else
                pic1.SizeMode = PictureBoxSizeMode.CenterImage
            End If
            addImage()
        Catch ex As Exception
            Try
                If Clipboard.ContainsFileDropList Then
                    Dim files As Specialized.StringCollection
                    files = Clipboard.GetFileDropList
                    Dim fileNames As Specialized.StringEnumerator
                    fileNames = files.GetEnumerator
                    Dim selectedfile As String
                    While fileNames.MoveNext
                        selectedfile = fileNames.Current
                    End While
                    pic1.Image = Image.FromFile(selectedfile)
                    If pic1.Image.Height > pictureHeight Or pic1.Image.Width > pictureWidth Then
                        pic1.SizeMode = PictureBoxSizeMode.Zoom
                    Else
                        pic1.SizeMode = PictureBoxSizeMode.CenterImage
                    End If
                    addImage()
                End If
            Catch ex3 As Exception
                ' Restores whatever was shown before, so a failed paste leaves the picture
                ' unchanged.
                pic1.Image = previousImage
                MsgBox("File is not a bitmap image", MsgBoxStyle.Exclamation, formName)
            End Try
        End Try
    End Sub


    ''' <summary>
    ''' Enables the image commands and records the picture so saveData writes it; this also counts
    ''' as an edit.
    ''' </summary>
    Private Sub addImage()
        CutToolStripMenuItem.Enabled = True
        CopyToolStripMenuItem.Enabled = True
        SaveImageToolStripMenuItem.Enabled = True
        hasPicture = True
        changeMade()
    End Sub
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        ' Cut is copy then clear; removeImage marks the document changed, while Copy alone does
        ' not.
        Clipboard.SetImage(pic1.Image)
        removeImage()

    End Sub
    ''' <summary>
    ''' Disables the image menu items so they can't act on a missing image, and makes saveData write
    ''' "False" with no image line.
    ''' </summary>
    Private Sub removeImage()
        pic1.Image = Nothing
        CutToolStripMenuItem.Enabled = False
        CopyToolStripMenuItem.Enabled = False
        SaveImageToolStripMenuItem.Enabled = False
        hasPicture = False
        changeMade()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        Clipboard.SetImage(pic1.Image)
    End Sub

    Private Sub SaveImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveImageToolStripMenuItem.Click
        If sveImage1.ShowDialog() = DialogResult.OK AndAlso sveImage1.FileName <> "" Then
            pic1.Image.Save(sveImage1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Draws the circle with trackBar.Value as its diameter, offset by half the unused slider
    ''' length so its centre stays fixed. For example, value 40 gives (100 - 40) / 2 = 30, a left of
    ''' 372 and a top of 102, centred at (392, 122) like every other value.
    ''' </summary>
    Private Sub circlePaint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        ' Code obtined after some help from online, as somehow the center is to be specified explicitly

        Dim circleLeft As Integer = circleHorizontal + (sliderLength - trackBar.Value) / 2
        Dim circleTop As Integer = circleVertical + (sliderLength - trackBar.Value) / 2

        Using brush As New SolidBrush(Color.Gold)
            e.Graphics.FillEllipse(brush, circleLeft, circleTop, trackBar.Value, trackBar.Value)
        End Using

        Using edgePen As New Pen(Color.Black, 1)
            e.Graphics.DrawEllipse(edgePen, circleLeft, circleTop, trackBar.Value, trackBar.Value)
        End Using

    End Sub

    ''' <summary>
    ''' A slider move counts as an edit and requests a repaint so circlePaint redraws at the new
    ''' size.
    ''' </summary>
    Private Sub trackBar_Scroll(sender As Object, e As EventArgs) Handles trackBar.Scroll
        changeMade()
        Me.Invalidate(theCircleFill)
        Me.Invalidate(theCircleEdge)
    End Sub
End Class
