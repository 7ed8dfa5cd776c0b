' Loads the data for a factorization homework form and sets its starting screen when the form
' opens. Sixteen loader functions follow the same steps for a different ListView and fallback path
' field: each reads a pipe-separated text file and adds one row per line. Load calls the first
' fifteen of them, each with chemin followed by a fixed file path. It then adds two level entries
' to NiveauFait and hides or disables the answer and result controls. Finally it shows the date,
' the login name and a subject and lesson taken from fixed rows of ListView2 and ListView3, so
' those two lists must be filled first.
Partial Public Class FC1DevoirFacto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Declared WithEvents so that handlers can bind to these controls with Handles clauses, the
    ''' same way Load binds to MyBase.Load.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 through ListView16 each hold the rows of one text file, written only by the loader
    ''' with the matching number (Fill_TreeView for ListView1).
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView

    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader


    ''' <summary>
    ''' Runs once when the form loads. Every list must be filled before the last lines below, which
    ''' read fixed rows from ListView2 and ListView3. If the subject or lesson file fails to load,
    ''' its error is shown in a message box and its list stays empty; if a list is empty or too short,
    ''' those reads then throw.
    ''' </summary>
    Private Sub FC1DevoirFacto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fill_TreeView(<path du fichier>, <séparateur du fichier>)
        Me.Text = My.Application.Info.AssemblyName

        ' Load ignores the Boolean result of this and every other loader, so a failed load shows
        ' only as a shorter or empty list.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        ' Me.Text is set again to the same assembly name, so only the assignment before the first
        ' load changes the title.
        Me.Text = My.Application.Info.AssemblyName
        ' A failure here shows a message box, unlike the ListView1 load, but Load still goes on to
        ' the next file.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView3 receives every line of LeconC1.txt, though Load later uses only one of its
        ' rows.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' The files from here through Nom.txt go into ListView5 through ListView15 in numeric
        ' order, and their loaders report no error.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt is the last file loaded here, so ListView16 is still empty when Load finishes.
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")



        ' The two levels are added in this order, so Factorization 1 comes just before
        ' Factorization 2 in the list, at indexes 0 and 1 when the list starts empty.
        NiveauFait.Items.Add("Factorization 1")

        NiveauFait.Items.Add("Factorization 2")


        ' ImageRater, ImageTrouver, their two labels, Chrono and TempsFini all start hidden, while
        ' masquer is made visible.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' Both buttons and the Reponse box start disabled, so the user cannot act on them until
        ' some other code enables them.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' Reponse2 is hidden, whereas Reponse stays visible but disabled.
        Reponse2.Visible = False


        ' Date.Now is converted to text in the current culture's date and time format when the
        ' form loads, and the label does not update after that.
        DateDuJour.Text = Date.Now
        ' Copies the text of the Login control on the Identification form, so that form must hold
        ' the name before this one loads; an empty Login leaves this label blank.
        NomUtilisateur.Text = Identification.Login.Text
        ' Row 0, column 0 holds the text before the first pipe on the first line of MatiereC1.txt;
        ' for example, the line "X|Y" gives "X".
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 6 is the seventh line of LeconC1.txt. If the list has six or fewer rows, this
        ' indexer throws ArgumentOutOfRangeException, and Load does not catch it.
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text


    End Sub

    'FONCTION CHARGEMENT DE LA LISTVIEW
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        ' The result starts as False and becomes True only if every step in the Try completes. Any
        ' exception, such as a missing file, is swallowed here and leaves the result False.
        Fill_TreeView = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            ' An empty path falls back to the textfile1 field, and so does Nothing, because
            ' Len(Nothing) is 0.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is always reset to a pipe here, so the sSeperator argument has no
            ' effect on how lines are split.
            sSeperator = "|"
            ' Opening the reader throws FileNotFoundException or DirectoryNotFoundException before
            ' the existence check below. A missing file therefore ends in the Catch, and the
            ' result stays False.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ' Details view, grid lines and whole-row selection are set before any row is
                ' added, and they are set again on every call.
                Me.ListView1.View = View.Details

                Me.ListView1.GridLines = True


                Me.ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at the end of the file, which both skips the add and
                ' ends the loop. An empty file adds no rows but still returns True.
                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        ' Split on a single pipe keeps empty fields: "a||c" gives three parts with
                        ' an empty middle one, and a blank line gives one empty part, so a blank
                        ' line still becomes a row.
                        vSplit = vStrData.Split(New Char() {sSeperator})


                        ' The first part becomes the item's Text, which is SubItems(0), and each
                        ' later part becomes a further subitem. For example, "a|b|c" gives Text
                        ' "a", SubItems(1) "b" and SubItems(2) "c".
                        nextLine = New ListViewItem(vSplit)

                        ' Rows are added after whatever ListView1 already holds, and nothing here
                        ' clears the list, so a second call would list every line twice.
                        Me.ListView1.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            ' An empty file reaches this line too, so a True result alone does not show whether
            ' any rows were added.
            Fill_TreeView = True

        Catch ex As Exception

        End Try

    End Function
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same steps as Fill_TreeView, for ListView2 with textfile2 as fallback path, except that
        ' an open or read error is shown. Load reads the subject shown from row 0 of this list.
        Dim lstChilds As New ArrayList()
        Fill_TreeView2 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView2.View = View.Details

                Me.ListView2.GridLines = True


                Me.ListView2.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView2.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView2 = True

        Catch ex As Exception
            ' Only the exception message is shown. The result stays False, and any rows read
            ' before the error stay in ListView2.
            MessageBox.Show(ex.Message)
        End Try

    End Function
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same steps as Fill_TreeView, for ListView3 with textfile3 as fallback path, except that
        ' an open or read error is shown. Load reads the lesson shown from row index 6 of this list.
        Dim lstChilds As New ArrayList()
        Fill_TreeView3 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView3.View = View.Details

                Me.ListView3.GridLines = True


                Me.ListView3.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView3.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView3 = True

        Catch ex As Exception
            ' After this message Load still continues, and its read of ListView3 row index 6
            ' throws unless at least seven rows were added before the error.
            MessageBox.Show(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Load uses this function to put OptionResultat.txt into ListView4, with textfile4 used when
    ''' the path is empty. Like Fill_TreeView, and unlike Fill_TreeView2 and Fill_TreeView3, it
    ''' swallows errors without showing them.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView4 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView4.View = View.Details

                Me.ListView4.GridLines = True


                Me.ListView4.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView4.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView4 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView5 from QuestionRectangle.txt, with textfile5 as the fallback. Rows keep the
    ''' file's line order, so line n of the file becomes item index n-1.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView5 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView5.View = View.Details

                Me.ListView5.GridLines = True


                Me.ListView5.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView5.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView5 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView6 from QuestionCercle.txt, with textfile6 as the fallback. A line with k pipes
    ''' gives k+1 columns; for example, two pipes give the Text plus two subitems.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView6 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile6
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView6.View = View.Details

                Me.ListView6.GridLines = True


                Me.ListView6.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView6.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView6 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView7 from QuestionTrapeze.txt, with textfile7 as the fallback. The optional
    ''' default path applies only when the function is called without a path, because Load always
    ''' passes one.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView7 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile7
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView7.View = View.Details

                Me.ListView7.GridLines = True


                Me.ListView7.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView7.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView7 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView8 from QuestionPave.txt, with textfile8 as the fallback. StreamReader reads
    ''' UTF-8 by default and detects a byte order mark, so a file saved in another code page may
    ''' show wrong accented characters.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView8 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile8
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView8.View = View.Details

                Me.ListView8.GridLines = True


                Me.ListView8.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView8.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView8 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView9 from QuestionLosange.txt, with textfile9 as the fallback. A pipe at the end
    ''' of a line adds an empty last column; for example, "a|b|" splits into three parts.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView9 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile9
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView9.View = View.Details

                Me.ListView9.GridLines = True


                Me.ListView9.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView9.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView9 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView10 from QuestionTriangle.txt, with textfile10 as the fallback. ReadLine
    ''' removes the CR, LF or CR LF at the end of each line, so the last field never holds a line
    ''' break.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView10 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile10
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView10.View = View.Details

                Me.ListView10.GridLines = True


                Me.ListView10.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView10.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView10 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView11 from QuestionSphere.txt, with textfile11 as the fallback. If an exception
    ''' occurs partway through, the result is False, but the rows already added stay in ListView11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView11 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile11
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView11.View = View.Details

                Me.ListView11.GridLines = True


                Me.ListView11.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView11.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView11 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView12 from QuestionCylindre.txt, with textfile12 as the fallback. The default
    ''' path begins with a backslash, so if it is used it points to a folder at the root of the
    ''' current drive.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView12 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile12
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView12.View = View.Details

                Me.ListView12.GridLines = True


                Me.ListView12.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView12.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView12 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView13 from QuestionChamp.txt, with textfile13 as the fallback. Split does not
    ''' trim, so spaces around a pipe stay in the fields: " a | b" gives " a " and " b".
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView13 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile13
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView13.View = View.Details

                Me.ListView13.GridLines = True


                Me.ListView13.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView13.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView13 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView14 from QuestionCommerce.txt, with textfile14 as the fallback, and swallows
    ''' any open or read error.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView14 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile14
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView14.View = View.Details

                Me.ListView14.GridLines = True


                Me.ListView14.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView14.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView14 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Fills ListView15 from Nom.txt, with textfile15 as the fallback. It is the last loader that
    ''' Load calls.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView15 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile15
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView15.View = View.Details

                Me.ListView15.GridLines = True


                Me.ListView15.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView15.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            Fill_TreeView15 = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Follows the same steps for ListView16, with textfile16 as the fallback. Load does not call
    ''' this function.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstChilds As New ArrayList()
        Fill_TreeView16 = False

        Try
            Dim vStrData As String = ""
            Dim vSplit As String()
            Dim nextLine As ListViewItem

            If Len(sPath) = 0 Then
                sPath = textfile16
            End If

            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                Me.ListView16.View = View.Details

                Me.ListView16.GridLines = True


                Me.ListView16.FullRowSelect = True

                Do
                    vStrData = objReader.ReadLine()
                    If vStrData IsNot Nothing Then

                        vSplit = vStrData.Split(New Char() {sSeperator})


                        nextLine = New ListViewItem(vSplit)

                        Me.ListView16.Items.Add(nextLine)


                    End If
                Loop Until vStrData Is Nothing

                objReader.Close()

            End If

            ' Reached only when the file opened and was read to the end without an exception.
            Fill_TreeView16 = True

        Catch ex As Exception

        End Try

    End Function

End Class
