Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form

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
    ''' Row indexes used in Load to pick the QuestionCommerce item from ListView14 (q) and the Nom
    ''' item from ListView15 (r).
    ''' </summary>
    Private q As Int32
    Private r As Int32
    Private perte As Int32

    Private Sub PrimaireDevoirCommerce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' All the fill calls must run before the Items() reads further down, which depend on the
        ' rows they add. Each Fill_TreeViewN fills ListViewN: GestionDevoirPrimaire to 1, Matiere
        ' to 2, Lecon to 3, OptionResultat to 4, the Question files to 5 through 14 in call order,
        ' and Nom to 15. If chemin is Nothing, & treats it as an empty string, so the path starts
        ' with "\" and resolves against the root of the current drive.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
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
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The six entries are added in this order, so SelectedIndex 0 is Prix d'achat and 5 is
        ' Bénéfice ou perte. Reordering these lines changes what each index means.
        NiveauFait.Items.Add("Prix d'achat")
        NiveauFait.Items.Add("Frais Divers")
        NiveauFait.Items.Add("Prix de revient")
        NiveauFait.Items.Add("Quantité vendue")
        NiveauFait.Items.Add("Prix de vente")
        NiveauFait.Items.Add("Bénéfice ou perte")

        ' Start state: the result pictures, result texts and timer widgets are hidden, masquer is
        ' shown, and the answer controls stay disabled until something else enables them.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False


        ' Assigning a Date to Text relies on implicit conversion, which compiles only with Option
        ' Strict Off. The text uses the current culture format, includes the time, and is fixed at
        ' load.
        DateDuJour.Text = Date.Now
        ' The login text is copied once here. Later changes to it are not reflected on this form.
        NomUtilisateur.Text = Identification.Login.Text

        ' Row 0 of ListView2 and row 11 of ListView3 are read here, so Matiere.txt needs at least
        ' one line and Lecon.txt at least twelve. With fewer rows, Items() throws
        ' ArgumentOutOfRangeException out of Load. Fill_TreeView2 and Fill_TreeView3 return True
        ' even for an empty file, so their success says nothing about the row count.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 11 is the twelfth line of Lecon.txt. Moving or inserting lines in that file
        ' changes which lesson is shown first.
        LessonFait.Text = ListView3.Items(11).SubItems(0).Text

        ' q must be from 0 to ListView14.Items.Count - 1, or this line throws. The variable gets
        ' the item object held by ListView14 itself, not a copy.
        QuestionCommerce = ListView14.Items(q)

        ' r must be from 0 to ListView15.Items.Count - 1, or this line throws. Nom takes the item
        ' object held by ListView15.
        Nom = ListView15.Items(r)

    End Sub


    ''' <summary>
    ''' Reads sPath line by line and appends one ListView1 row per line. It never clears the list,
    ''' so a second call duplicates every row. It returns True after reading to end of file,
    ''' including an empty file, and False when any exception occurs. The default sPath is used only
    ''' when the argument is omitted; it starts with "\" and resolves against the current drive
    ''' root.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile1
            ' Reaching here, an empty or Nothing sPath has already been replaced by textfile1,
            ' since Len(Nothing) is 0. This line overwrites the separator, so every call splits on
            ' "|" whatever the caller passes. CChar keeps only the first character of the string.
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            ' The constructor throws when the file is missing or the path is invalid. The Catch
            ' below then swallows it, nothing is added and the function returns False. The reader
            ' defaults to UTF-8 with byte-order-mark detection, so a file saved in a Windows ANSI
            ' code page shows accented letters wrongly.
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ' Grid lines are drawn only in Details view, and FullRowSelect also only applies
                ' there, so View must be set for the next two lines to have any effect.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                'iterate through and fill listview
                Do
                    ' ReadLine returns Nothing at end of file. The check below keeps that from
                    ' becoming a row, and the loop condition tests the same value, so the loop
                    ' ends right after.
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        ' Example: "Maths|Géométrie|3" gives three strings. "a||b" gives "a", ""
                        ' and "b", and a trailing "|" adds one more empty field.
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        ' The first element becomes the item Text and the rest become subitems. A
                        ' blank line still adds a row, with empty text. Fields beyond the columns
                        ' defined on the list view are stored but not displayed.
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView1.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                ' Closing releases the file handle, so the data file can be edited while the form
                ' stays open.
                oRead.Close()
            End If
            ' True here means the read finished, not that any row was added.
            bReturn = True
        Catch ex As Exception

        End Try

        ' Callers get False only when an exception was caught. A missing file and a read error
        ' look the same.
        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile2 and appending to ListView2. Load reads row
    ''' 0 of this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView2.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile3 and appending to ListView3. Load reads row
    ''' 11 of this list.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView3.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile4 and appending to ListView4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView4.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile5 and appending to ListView5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView5.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile6 and appending to ListView6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView6.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile7 and appending to ListView7.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView7.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile8 and appending to ListView8.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView8.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile9 and appending to ListView9.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView9.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile10 and appending to ListView10.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView10.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile11 and appending to ListView11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView11.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile12 and appending to ListView12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView12.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile13 and appending to ListView13.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView13.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile14 and appending to ListView14. Load takes
    ''' row q of this list.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView14.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile15 and appending to ListView15. Load takes
    ''' row r of this list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView15.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, falling back to textfile16 and appending to ListView16.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                  Optional ByVal sSeperator As String = "|") As Boolean
        'By here you can change the textfile you want the data from.
        'it will return false incase of failure

        Dim iRow As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sFileData As String = ""

            'Set defaults if required
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            'Set up file read
            Dim oRead As System.IO.StreamReader
            oRead = New System.IO.StreamReader(sPath)

            'Check if file exists and if exists update listview
            If System.IO.File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                'iterate through and fill listview
                Do
                    sFileData = oRead.ReadLine()

                    If Not sFileData Is Nothing Then
                        Dim sValue() As String = sFileData.Split(CChar(sSeperator))
                        Dim LstitemRead As New ListViewItem(sValue)
                        ListView16.Items.Add(LstitemRead)
                    End If

                Loop While Not sFileData Is Nothing

                oRead.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function


End Class
