''' <summary>
''' Runs a picture game: the lines of a pipe-separated text file are loaded into ListView1, one row
''' is picked at random, and its ten fields are dealt into ten picture boxes in a fixed order that
''' does not follow the column order. The player can then move images between boxes by drag and
''' drop. Load fills the list through Fill_TreeView and closes the form if that fails, then calls
''' Distribuer. The four mouse and drag handlers share the mouseIsDown flag and the senderBis field,
''' so a drop can empty the box the image came from. BtnRejouer deals a fresh row.
''' </summary>
Public Class MFElementIdentique
    Inherits System.Windows.Forms.Form
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Maternelle\ElementIdentique.txt"
    ''' <summary>
    ''' This initializer runs when the form is constructed, before Load, so an error reading the
    ''' file is raised there rather than inside Fill_TreeView's Try.
    ''' </summary>
    Dim PrimaireIdentifier1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Maternelle\ElementIdentique.txt")

    Dim item1 As ListViewItem

    Dim mouseIsDown As Boolean
    ''' <summary>
    ''' Holds the box being dragged from, only while DoDragDrop is running, so Drag_Drop can clear
    ''' it.
    ''' </summary>
    Dim senderBis As Object
    Dim positionClick As Point
    Dim i, y As Integer
    Public Sub MFElementIdentique_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.AssemblyName

        ' A False result means Fill_TreeView caught an error and showed it; Load then closes the
        ' form and stops before anything is dealt.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Maternelle\ElementIdentique.txt", "|") Then
            Me.Close()
            Return
        End If

        Distribuer()

    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItem() As String
        Dim oCol As New ArrayList
        Dim bAns As Boolean = False

        Try
            Dim sAll As String = ""
            ' An empty path falls back to textfile1. The separator argument is always overwritten
            ' with a pipe.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sAll = oRead.ReadLine
                    If Not sAll Is Nothing Then
                        sItem = sAll.Split(CChar(sSeperator))
                        ' The first field becomes the item text and the rest become subitems, so
                        ' SubItems(0) is the first field and a row needs at least ten fields for
                        ' Distribuer.
                        Dim iListView As New ListViewItem((sItem))
                        ListView1.Items.Add(iListView)
                    End If
                Loop Until sAll Is Nothing
                oRead.Close()
            End If
            bAns = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bAns
    End Function


    Sub Mouse_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown, PictureBox7.MouseDown, PictureBox2.MouseDown, PictureBox6.MouseDown, PictureBox1.MouseDown, PictureBox5.MouseDown, PictureBox10.MouseDown, PictureBox4.MouseDown, PictureBox9.MouseDown, PictureBox8.MouseDown

        ' A drag can only start from a box that holds an image.
        If Not sender.Image Is Nothing Then
            mouseIsDown = True
        End If
    End Sub
    Sub Mouse_Move(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove, PictureBox7.MouseMove, PictureBox2.MouseMove, PictureBox6.MouseMove, PictureBox1.MouseMove, PictureBox5.MouseMove, PictureBox10.MouseMove, PictureBox4.MouseMove, PictureBox9.MouseMove, PictureBox8.MouseMove
        If mouseIsDown Then
            senderBis = sender
            ' DoDragDrop blocks until the drop ends, so senderBis stays set for the whole of
            ' Drag_Drop.
            sender.DoDragDrop(sender.Image, DragDropEffects.Move)
            senderBis = Nothing
        End If
        ' The flag is reset on every move, so a drag starts only on the first move after a press.
        mouseIsDown = False
    End Sub



    Sub Drag_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox3.DragEnter, PictureBox7.DragEnter, PictureBox2.DragEnter, PictureBox6.DragEnter, PictureBox1.DragEnter, PictureBox5.DragEnter, PictureBox10.DragEnter, PictureBox4.DragEnter, PictureBox9.DragEnter, PictureBox8.DragEnter
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Sub Drag_Drop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox3.DragDrop, PictureBox7.DragDrop, PictureBox2.DragDrop, PictureBox6.DragDrop, PictureBox1.DragDrop, PictureBox5.DragDrop, PictureBox10.DragDrop, PictureBox4.DragDrop, PictureBox9.DragDrop, PictureBox8.DragDrop
        ' The source is cleared before the target is set, so dropping an image back onto its own
        ' box leaves it there. Dropping onto a filled box replaces its image.
        If senderBis IsNot Nothing Then senderBis.Image = Nothing
        sender.Image = e.Data.GetData(DataFormats.Bitmap)
    End Sub

    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        Distribuer()
    End Sub

    ''' <summary>
    ''' Draws one row of the file and deals its ten pictures into the boxes, at load and on each replay.
    ''' </summary>
    Private Sub Distribuer()
        Randomize()
        i = ListView1.Items.Count
        ' Rnd is below 1, so the index runs from 0 to Count−1; with 5 rows and Rnd 0.73, 5 × 0.73
        ' = 3.65 gives row 3.
        i = Int(i * (Rnd() + 0))


        item1 = ListView1.Items.Item(i)
        RemplacerImage(PictureBox1, item1.SubItems(2).Text)
        RemplacerImage(PictureBox2, item1.SubItems(6).Text)
        RemplacerImage(PictureBox3, item1.SubItems(5).Text)

        RemplacerImage(PictureBox4, item1.SubItems(8).Text)
        RemplacerImage(PictureBox5, item1.SubItems(4).Text)
        RemplacerImage(PictureBox6, item1.SubItems(7).Text)

        RemplacerImage(PictureBox7, item1.SubItems(0).Text)
        RemplacerImage(PictureBox8, item1.SubItems(9).Text)
        RemplacerImage(PictureBox9, item1.SubItems(3).Text)
        RemplacerImage(PictureBox10, item1.SubItems(1).Text)

        PictureBox1.AllowDrop = True
        PictureBox2.AllowDrop = True
        PictureBox3.AllowDrop = True
        PictureBox4.AllowDrop = True
        PictureBox5.AllowDrop = True
        PictureBox6.AllowDrop = True
        PictureBox7.AllowDrop = True
        PictureBox8.AllowDrop = True
        PictureBox9.AllowDrop = True
        PictureBox10.AllowDrop = True

        ' The form is moved back to (50, 50) on each deal.
        Me.Left = 50
        Me.Top = 50

    End Sub


End Class
