''' <summary>
''' Turns the timer window into a PowerPoint object and places it on the Clipboard when Button1 is
''' clicked. Button1_Click has Form1.saveForPPObject write a temporary .lt3 file, captures Form1
''' into the shared shortcutBmp field, then calls processImage. processImage writes that bitmap and
''' an icon to temporary files, and createPPObject embeds the .lt3 file shown as that icon, fills
''' the shape with the picture and copies it. The capture must come first, because processImage
''' reads shortcutBmp's size and then disposes it.
''' </summary>
Public Class CreatePPObj

    Private shortcutBmp As System.Drawing.Bitmap = Nothing

    Private Sub CreatePPObj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Hides this dialog while the object is built; any failure closes it and reports the
            ' message through Form1.alert.
            Me.Opacity = 0

            Dim shortcutFile As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetFileNameWithoutExtension(IO.Path.GetRandomFileName)) & ".lt3"
            Form1.saveForPPObject(shortcutFile)
            getFormImage(shortcutBmp)
            processImage(shortcutFile)
            Me.Close()
            Form1.alert("The Lesson Timer object has been copied to the Clipboard." & vbCrLf & _
                        "Simply paste the object in to a Powerpoint presentation.", _
                         "Powerpoint Object Created")
        Catch ex As Exception
            Me.Close()
            Form1.alert("Unfortunately it has not been possible to create" & vbCrLf & _
                        "the Lesson Timer Object for use in MS Office." & vbCrLf & _
                        "Please check that PowerPoint is installed on this computer." & vbCrLf & _
                        "Error description: " & ex.Message, _
                        "Create Powerpoint Object Error")
        End Try
    End Sub

    Private Sub processImage(ByVal fileName As String)
        Dim bmpOut As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetFileNameWithoutExtension(IO.Path.GetRandomFileName)) & ".bmp"
        Dim iconOut As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetFileNameWithoutExtension(IO.Path.GetRandomFileName)) & ".ico"
        shortcutBmp.Save(bmpOut)
        Dim bmp As New System.Drawing.Bitmap(32, 32)
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
        g.Clear(Drawing.Color.Black)
        g.Dispose()
        ' Clearing to black and then making black transparent gives a fully transparent 32x32
        ' icon, so the fill picture is what shows on the shape.
        bmp.MakeTransparent(Drawing.Color.Black)
        Dim ic As Drawing.Icon = Drawing.Icon.FromHandle(bmp.GetHicon)
        Dim fs As New IO.FileStream(iconOut, IO.FileMode.OpenOrCreate)
        ic.Save(fs)
        fs.Close()
        ic.Dispose()
        bmp.Dispose()
        ' The temporary files are deleted only after this call returns; an exception here goes
        ' straight to Button1_Click's handler.
        createPPObject(fileName, bmpOut, iconOut)
        IO.File.Delete(bmpOut)
        IO.File.Delete(iconOut)
        IO.File.Delete(fileName)
        shortcutBmp.Dispose()
        shortcutBmp = Nothing
    End Sub

    Sub createPPObject(ByVal fileName As String, ByVal imgPath As String, ByVal iconPath As String)
        Dim app As PowerPoint.Application = Nothing
        Dim ppRunning As Boolean = False
        Try
            ' GetObject throws when PowerPoint is not running; the empty Catch leaves app as
            ' Nothing, so a new instance is started below.
            app = GetObject(, "PowerPoint.Application")
        Catch ex As Exception

        End Try
        If Not app Is Nothing Then
            ppRunning = True
        Else
            app = New PowerPoint.Application
        End If
        ' msoFalse creates the presentation without a window.
        With app.Presentations.Add(Microsoft.Office.Core.MsoTriState.msoFalse)
            Dim index As Integer
            With .Slides.Add(1, PowerPoint.PpSlideLayout.ppLayoutBlank)
                .Shapes.AddOLEObject(0, 0, -1, -1, , fileName, Microsoft.Office.Core.MsoTriState.msoTrue, iconPath)
                ' The OLE object just added is the last shape on the blank slide, so its index
                ' equals the shape count.
                index = .Shapes.Count
                With .Shapes(index)
                    .Fill.UserPicture(imgPath)
                    .LockAspectRatio = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' Height is fixed at 50 and width scaled to the capture, e.g. a 400x200 window
                    ' gives 50 / 200 * 400 = 100.
                    .Width = 50 / shortcutBmp.Height * shortcutBmp.Width
                    .Height = 50
                    With .ActionSettings(PowerPoint.PpMouseActivation.ppMouseClick)
                        .Action = PowerPoint.PpActionType.ppActionRunProgram
                        .ActionVerb = "Activate Contents"
                    End With
                End With
            End With
            ' Saved is set so Close does not prompt about the throwaway presentation.
            .Slides(1).Shapes(index).Copy()
            .Saved = True
            .Close()
        End With
        ' PowerPoint is quit only when this method started it, leaving an instance the user
        ' already had open.
        If app IsNot Nothing And ppRunning = False Then
            app.Quit()
        End If
        app = Nothing
    End Sub

    ' A picture of the timer window as it is shown.
    Private Sub getFormImage(ByRef bmp As System.Drawing.Bitmap)
        bmp = New System.Drawing.Bitmap(Form1.Width, Form1.Height)
        Form1.DrawToBitmap(bmp, New System.Drawing.Rectangle(0, 0, Form1.Width, Form1.Height))
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

End Class
