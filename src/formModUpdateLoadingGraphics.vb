''' <summary>
''' Modding screen for the 25 intro pictures. Picture n lives at
''' .\textures\introductions\intro{n}.png. The left box shows the file for the current index, the
''' right box holds an imported image, and Save writes that import over the current file.
''' </summary>
Public Class formModUpdateLoadingGraphics
    ''' <summary>
    ''' Current picture number. After Load it stays in the range 1 to 25, and both navigation
    ''' buttons wrap it at those ends.
    ''' </summary>
    Dim imgViewIndex As Integer
    ''' <summary>
    ''' Text copy of imgViewIndex. Every load and save picks its file by this value, not by
    ''' imgViewIndex. It must be reassigned after each change to imgViewIndex, or the form reads or
    ''' overwrites the wrong picture.
    ''' </summary>
    Dim strViewIndex As String
    ''' <summary>
    ''' Image decoded by Image.FromFile in the Open handler. After a successful open, picNewGraphic
    ''' shows this same object.
    ''' </summary>
    Dim picGraphicFile As Image

    ''' <summary>
    ''' Load does not read any picture file itself. It only sets the index and starts Timer1, so
    ''' intro1 is read on the first tick, after Load has returned.
    ''' </summary>
    Private Sub formModUpdateLoadingGraphics_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer sets no Interval, so the Windows Forms default of 100 ms applies.
        Timer1.Enabled = True
        ' Start at 1 so the index agrees with the designer label text "Showing Image #1".
        imgViewIndex = 1
        ' Implicit Integer-to-String conversion, giving "1".
        strViewIndex = imgViewIndex
    End Sub

    ''' <summary>
    ''' One-shot start-up load of picture 1 into the viewer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled before anything else so the tick runs only once. Left running, it would reload
        ' intro1 every interval and replace whatever picture the user had moved to.
        Timer1.Enabled = False
        ' Both the open and the decode sit inside this Try, so a failure in either one goes to the
        ' Catch below. On success the Catch is skipped and the viewer keeps the decoded picture,
        ' whatever it showed before the tick.
        Try
            ' The relative path resolves against the process's current directory. Read access
            ' only.
            Dim objPicStream As New IO.FileStream(".\textures\introductions\intro1.png", IO.FileMode.Open, IO.FileAccess.Read)
            ' The viewer is assigned only after decoding returns, so a failed decode never changes
            ' picBoxViewer here. In that case the Catch supplies the image.
            picBoxViewer.Image = Image.FromStream(objPicStream)
            ' The stream is closed as soon as the image is decoded, so this form keeps no handle
            ' open on the intro file that Save later overwrites.
            objPicStream.Close()
        Catch ex As Exception
            ' Any failure falls back to the built-in default picture: a missing file, a missing
            ' folder, or content that is not a decodable image.
            picBoxViewer.Image = My.Resources.default_profile
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next picture and wraps around, then shows that picture. 25 is followed by 1.
    ''' </summary>
    Private Sub btnNextImageView_Click(sender As Object, e As EventArgs) Handles btnNextImageView.Click
        ' Load has already set the index to 1 before this button can be clicked. The first click
        ' therefore moves from 1 to 2 and reads intro2.png.
        imgViewIndex += 1
        ' Example: at 25, the increment gives 26, which is reset to 1.
        If (imgViewIndex > 25) Then
            ' Wrapping here keeps the index within 1 to 25, the only range the 25 file tests below
            ' recognise. A value outside that range would match no block and leave the viewer
            ' picture unchanged.
            imgViewIndex = 1
        End If
        ' Refresh the text copy before any of the tests below read it.
        strViewIndex = imgViewIndex
        ' Example: index 7 gives "Showing Image #7".
        lblImageNumber.Text = "Showing Image #" & strViewIndex
        ' Each test converts the text back to a number for the comparison. This works while Option
        ' Strict is Off and the text stays a plain integer. Only one of the 25 blocks can match,
        ' and index n maps to intro{n}.png with no zero padding, so 10 maps to intro10.png.
        If (strViewIndex = 1) Then
            ' These tests are separate If statements, not ElseIf, so all 25 comparisons run on
            ' every click. Only one can be true, because the text holds a single whole number from
            ' 1 to 25.
            Try
                ' Same open, decode, close and fallback steps as the start-up tick.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro1.png", IO.FileMode.Open, IO.FileAccess.Read)
                ' Example: after wrapping from 25 to 1, this block reads intro1.png, the same file
                ' the start-up tick read. A full lap of Next clicks brings the viewer back to the
                ' first picture.
                picBoxViewer.Image = Image.FromStream(objPicStream)
                ' This line is reached only when decoding succeeded.
                objPicStream.Close()
            Catch ex As Exception
                ' The label was already updated above. After a failure it still shows the new
                ' number while the viewer shows the default picture, and that pairing tells the
                ' user which numbered file could not be read.
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        ' Example: from 1, Next gives 2 and the text copy becomes "2". This comparison converts it
        ' back to 2, so intro2.png is read.
        If (strViewIndex = 2) Then
            Try
                ' FileMode.Open requires the file to exist and never creates it. A missing
                ' intro2.png therefore throws here and ends in the default picture, and no empty
                ' file appears on disk.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro2.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 3) Then
            Try
                ' This FileStream constructor lets other handles share the file for reading only.
                ' If another process holds intro3.png open for writing, the open throws and the
                ' default picture is shown.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro3.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 4) Then
            Try
                ' Example: from 3, Next gives 4 and this block reads intro4.png. Previous from 5
                ' reaches the matching block in the handler below.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro4.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 5) Then
            Try
                ' Each block declares its own objPicStream inside its Try, so the name is scoped
                ' to that block and the 25 copies do not clash.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro5.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 6) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro6.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 7) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro7.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 8) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro8.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 9) Then
            Try
                ' Example: from 8, Next gives 9 and this block reads intro9.png. One more click
                ' gives 10, and the next block takes over.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro9.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        ' The comparison is numeric, so the text "10" matches only this test. It does not match
        ' the test for 1, even though it begins with the same digit.
        If (strViewIndex = 10) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro10.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 11) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro11.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 12) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro12.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 13) Then
            Try
                ' Example: from 12, Next gives 13, so "13" is compared with 13 here and
                ' intro13.png becomes the viewer picture.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro13.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 14) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro14.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 15) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro15.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        ' Like every block, this one replaces picBoxViewer.Image outright. Navigation never
        ' touches the import in picNewGraphic, so it stays ready to be saved to whichever picture
        ' is shown next.
        If (strViewIndex = 16) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro16.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 17) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro17.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 18) Then
            Try
                ' Example: at 17, Next gives 18 and this block opens intro18.png for reading only.
                ' The file itself stays as it is, because only Save writes to these files.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro18.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 19) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro19.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 20) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro20.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 21) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro21.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 22) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro22.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 23) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro23.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 24) Then
            Try
                ' Example: from 23, Next gives 24 and this block reads intro24.png. The block for
                ' 25 below then fails its test and does nothing.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro24.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        ' 25 is the highest picture. Adding a picture needs a new block in this handler, in
        ' Previous and in both halves of Save, plus the wrap limits in both navigation handlers.
        If (strViewIndex = 25) Then
            ' This is the last block in the handler and nothing follows it. When the index is 25,
            ' the handler ends with the viewer showing either intro25.png or the default picture.
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro25.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the Next handler: steps back one picture, and 1 wraps to 25.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This mirrors the Next step: decrement first, then correct. The index is reassigned
        ' before it is used, so a value of 0 is never read by the tests below.
        imgViewIndex -= 1
        ' Example: at 1, the decrement gives 0, which becomes 25.
        If (imgViewIndex < 1) Then
            ' Wrapping to 25 keeps Previous and Next exact inverses: Next from 25 gives 1, and
            ' Previous from 1 gives 25.
            imgViewIndex = 25
        End If
        ' As in Next, the text copy must change before the file tests below.
        strViewIndex = imgViewIndex
        ' Example: at 1, Previous wraps to 25, and the label reads "Showing Image #25" before any
        ' file is opened.
        lblImageNumber.Text = "Showing Image #" & strViewIndex
        ' Same number-to-file mapping and fallback as the Next handler.
        If (strViewIndex = 1) Then
            ' The label and index have already moved, so even if reading intro1.png throws, the
            ' form still reports index 1 and later clicks step from there.
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro1.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 2) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro2.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 3) Then
            Try
                ' Example: from 4, Previous gives 3 and this block reads intro3.png.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro3.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 4) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro4.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 5) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro5.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 6) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro6.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 7) Then
            Try
                ' Example: from 8, Previous gives 7 and intro7.png is read here. The blocks before
                ' and after this one are evaluated, but none of them match.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro7.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 8) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro8.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 9) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro9.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        ' Example: from 11, Previous gives 10. The text "10" matches only this block, and
        ' intro10.png is read.
        If (strViewIndex = 10) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro10.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 11) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro11.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 12) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro12.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 13) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro13.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 14) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro14.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 15) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro15.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 16) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro16.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 17) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro17.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        ' The 25 blocks in this handler repeat those in Next file for file. The two handlers
        ' differ only in the direction of the step and in the wrap value.
        If (strViewIndex = 18) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro18.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 19) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro19.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 20) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro20.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 21) Then
            Try
                ' Example: from 22, Previous gives 21 and this block opens intro21.png.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro21.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 22) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro22.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 23) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro23.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
        If (strViewIndex = 24) Then
            Try
                ' Example: from 25, Previous gives 24 and intro24.png is read. No wrap applies,
                ' because 24 is still within 1 to 25.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro24.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        ' Upper end of the range; it must agree with the wrap value 25 above.
        If (strViewIndex = 25) Then
            ' Example: from 1, this is the block that runs after the wrap, and it reads
            ' intro25.png. If that file is missing, the default picture appears under the label
            ' "Showing Image #25".
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro25.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a PNG to import into the right-hand box. Nothing is written to disk here.
    ''' </summary>
    Private Sub btnOpenProfile_Click(sender As Object, e As EventArgs) Handles btnOpenProfile.Click
        ' Set on every click. The filter only limits which names the dialog lists; it does not
        ' check the content of the file.
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        ' Long, because FileInfo.Length is a Long.
        Dim lngFileLength As Long

        ' On Cancel nothing changes: both boxes and picGraphicFile keep their previous values.
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' The file is decoded before its size is checked. A file over the limit is therefore
            ' still read and decoded, and picGraphicFile already holds it when the file is
            ' rejected. Image.FromFile keeps the source file open for as long as the image lives.
            Try
                ' Any exception from decoding lands in the Catch below. The assignment happens
                ' only on success, so when decoding fails picGraphicFile keeps the previous
                ' import.
                picGraphicFile = Image.FromFile(OpenFileDialog1.FileName)
            Catch ex As Exception
                ' ex.Message is shown as the framework returns it, so the wording varies with the
                ' kind of failure.
                MsgBox("Can't open the image file: " & ex.Message)
                ' Leaving here skips the size check and the display update. The right-hand box
                ' keeps its previous image, and a later Save writes that one.
                Exit Sub
            End Try
            ' The size is read from the file system entry for the path the dialog returned. It
            ' measures the file as stored, not the decoded image in memory.
            lngFileLength = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length
            ' The limit applies to the source file's size on disk. Exactly 1,000,000 bytes passes
            ' and 1,000,001 is rejected. Save re-encodes the image as PNG, so the written file can
            ' be a different size.
            If (lngFileLength > 1000000) Then
                ' The message states the limit in bytes, the same 1,000,000 that the test above
                ' uses.
                MsgBox("File cannot be larger than 1,000,000 bytes (about 1Mb)")
                ' On rejection, picNewGraphic keeps whatever it showed before, so a later Save
                ' writes that earlier import.
                Exit Sub
            Else
                ' The chosen file is opened a second time here and decoded again from this stream.
                ' This decode is separate from the one already held in picGraphicFile.
                Dim objPicStream As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' This image is shown only until the assignment a few statements later replaces
                ' it. What stays on screen is the Image.FromFile result.
                picNewGraphic.Image = Image.FromStream(objPicStream)
                ' Closed right after decoding, so this second handle on the chosen file does not
                ' stay open.
                objPicStream.Close()
                ' picNewGraphic ends up showing the Image.FromFile object held in picGraphicFile,
                ' and that is the image Save writes.
                picNewGraphic.Image = picGraphicFile
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes the imported image over the file for the picture currently shown, then reloads the
    ''' viewer from disk. The viewer then shows what is actually in the file rather than the
    ''' in-memory import.
    ''' </summary>
    Private Sub btnSaveProfile_Click(sender As Object, e As EventArgs) Handles btnSaveProfile.Click

        'Save the file to overwrite what is there:
        If (strViewIndex = 1) Then
            ' The write goes to the file for the picture shown on the left, chosen by the text
            ' copy of the index. Navigating after an import therefore changes where that same
            ' import is written.
            Try
                ' If nothing has been imported yet, picNewGraphic.Image is Nothing. The resulting
                ' exception is swallowed and the file is left unchanged. Every other write failure
                ' is also dropped without a message. ImageFormat.Png makes the output PNG whatever
                ' format the source was.
                picNewGraphic.Image.Save(".\textures\introductions\intro1.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        ' Example: with the viewer at 2, pressing Save writes the current import over intro2.png
        ' and leaves the other 24 files as they are.
        If (strViewIndex = 2) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro2.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 3) Then
            Try
                ' Image.Save given a path overwrites an existing file of that name. If the
                ' introductions folder does not exist, the call throws and the empty Catch
                ' discards the exception.
                picNewGraphic.Image.Save(".\textures\introductions\intro3.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 4) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro4.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 5) Then
            Try
                ' The import stays in picNewGraphic after saving. Pressing Save again at another
                ' index writes the same picture to that file too.
                picNewGraphic.Image.Save(".\textures\introductions\intro5.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 6) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro6.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 7) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro7.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 8) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro8.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 9) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro9.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 10) Then
            Try
                ' Example: at 10, only this test matches, so each click writes exactly one file.
                picNewGraphic.Image.Save(".\textures\introductions\intro10.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 11) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro11.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 12) Then
            Try
                ' Example: at 12, the output goes to intro12.png as PNG data even if the import
                ' came from a file in another format that only had a .png name. Image.FromFile
                ' decodes by content, not by extension.
                picNewGraphic.Image.Save(".\textures\introductions\intro12.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 13) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro13.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 14) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro14.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 15) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro15.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 16) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro16.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 17) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro17.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 18) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro18.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 19) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro19.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 20) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro20.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 21) Then
            Try
                ' Image.FromFile keeps its source file open, so an import chosen from this same
                ' intro21.png cannot be written back over itself. The write throws, and the empty
                ' Catch hides the exception.
                picNewGraphic.Image.Save(".\textures\introductions\intro21.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 22) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro22.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 23) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro23.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        If (strViewIndex = 24) Then
            Try
                picNewGraphic.Image.Save(".\textures\introductions\intro24.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        ' Upper end of the range; it must match the 25 used as the wrap value in both navigation
        ' handlers.
        If (strViewIndex = 25) Then
            Try
                ' This is the last write block. Control always continues to the reload section
                ' below, whether or not any write happened.
                picNewGraphic.Image.Save(".\textures\introductions\intro25.png", Imaging.ImageFormat.Png)
            Catch ex As Exception

            End Try
        End If

        'Load the graphic viewer again:
        If (strViewIndex = 1) Then
            ' Reload whether or not the write succeeded. After a failed write, the viewer shows
            ' the old file if one exists and the default picture if not. The index is unchanged,
            ' so the label stays correct without being reset.
            Try
                ' Reading back the file just written means the viewer shows the PNG data that Save
                ' produced, not the object held in picGraphicFile.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro1.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 2) Then
            Try
                ' Example: after a successful save at 2, this reads the newly written intro2.png
                ' into the left box.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro2.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 3) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro3.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 4) Then
            Try
                ' This read starts only after the write above has returned, so within this form
                ' the viewer never reads a file that Save is still writing.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro4.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 5) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro5.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 6) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro6.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 7) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro7.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 8) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro8.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 9) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro9.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 10) Then
            Try
                ' Example: at 10, the write block for 10 and this reload block are the only blocks
                ' in this handler that run.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro10.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 11) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro11.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 12) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro12.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 13) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro13.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 14) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro14.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 15) Then
            Try
                ' Example: at 15, the write block above targeted intro15.png and this block reads
                ' the same name back. For each index, both halves must name the same file.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro15.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 16) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro16.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 17) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro17.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 18) Then
            Try
                ' At any index, a Save with nothing imported ends in a block like this one,
                ' reloading the unchanged file, so the click produces no visible change.
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro18.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 19) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro19.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 20) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro20.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 21) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro21.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 22) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro22.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 23) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro23.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        If (strViewIndex = 24) Then
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro24.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If

        ' Last reload block; the index range ends at 25.
        If (strViewIndex = 25) Then
            ' With the index at 25, the handler ends here having written and then reread
            ' intro25.png. If neither step left a readable file, the default picture is shown.
            Try
                Dim objPicStream As New IO.FileStream(".\textures\introductions\intro25.png", IO.FileMode.Open, IO.FileAccess.Read)
                picBoxViewer.Image = Image.FromStream(objPicStream)
                objPicStream.Close()
            Catch ex As Exception
                picBoxViewer.Image = My.Resources.default_profile
            End Try
        End If
    End Sub
End Class
