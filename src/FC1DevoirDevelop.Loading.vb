Imports System.IO
Imports System.Media.SoundPlayer

Partial Public Class FC1DevoirDevelop
    Inherits System.Windows.Forms.Form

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

#Region "Déclaration"


#End Region

    ''' <summary>
    ''' Fills fifteen lists from pipe-separated files, then sets up the screen. The fill calls must
    ''' stay ahead of the two lines that read ListView2 and ListView3, or those rows do not exist
    ''' yet. A file that fails to load leaves its list empty without any message.
    ''' </summary>
    Private Sub FC1DevoirDevelop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        'Cacher-titre et velours du haut 
        Me.Text = My.Application.Info.AssemblyName

        'chercher lire et met dans la treeview1 à la 1ere ligne le contenu de la liste
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The order fixes the item index: level 1 is at index 0 and level 2 at index 1. Items are
        ' added on every load and never cleared.
        NiveauFait.Items.Add("to develop and reduce 1")
        NiveauFait.Items.Add("to develop and reduce 2")

        ' The result pictures, their labels, the timer and its end label start hidden, and the
        ' answer and operation controls start disabled. No feedback or input is possible until an
        ' exercise is started.
        Me.ImageRater.Visible = False
        Me.ImageTrouver.Visible = False
        Me.TexteRater.Visible = False
        Me.TexteTrouver.Visible = False
        Me.Chrono.Visible = False
        Me.TempsFini.Visible = False
        Me.masquer.Visible = True
        Me.BtnOperation.Enabled = False
        Me.BtnReponse.Enabled = False
        Me.Reponse.Enabled = False
        Me.Reponse2.Visible = False
        ' The Date is converted to text in the current culture's format, with both date and time.
        Me.DateDuJour.Text = Date.Now
        ' The login text is copied once when the form loads. Later changes to Identification.Login
        ' do not update this label.
        Me.NomUtilisateur.Text = Identification.Login.Text
        ' ListView2 needs at least one row, so MatiereC1.txt must exist and hold a line. The first
        ' line's first field becomes the selected subject.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' ListView3 must hold at least eight rows, because index 7 is the eighth line of
        ' LeconC1.txt and blank lines count. If that file is missing or shorter, the
        ' ArgumentOutOfRangeException leaves Load, since nothing here catches it.
        Me.LessonFait.Text = ListView3.Items(7).SubItems(0).Text

    End Sub

#Region "Load"
    ''' <summary>
    ''' Reads a pipe-separated text file into ListView1, one row per line, in Details view with grid
    ''' lines. The default path is used only when the call gives no argument. An empty path falls
    ''' back to textfile1. Returns True only if no exception occurred.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile1
            ' This overwrites the separator argument. Whatever a caller passes, every file is
            ' split on the pipe character, so all data files must use it.
            sSeperator = "|"
            ' The StreamReader is opened before the File.Exists test, and its constructor throws
            ' for a missing file. A missing file therefore goes straight to the Catch, the list
            ' stays empty and the function returns False. The reader also decodes as UTF-8 unless
            ' the file starts with a byte order mark saying otherwise, so accented text saved in
            ' another code page shows wrongly in the list.
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView1.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' The loop runs at least once, so an empty file simply ends on the first read with
                ' no rows added.
                Do

                    sText = fs.ReadLine
                    ' ReadLine returns Nothing at end of file, and this guard keeps that last
                    ' Nothing from being split. An empty line is a real empty string and still
                    ' passes.
                    If Not sText Is Nothing Then
                        ' Split keeps empty fields, so "a||b" gives three columns with an empty
                        ' middle one. A blank line gives a single empty field, so it still adds a
                        ' row and shifts every later row index, including the ones Load reads.
                        aArray = sText.Split(sSeperator)
                        ' The first field becomes the row's text, which is also SubItems(0), and
                        ' the rest become sub-items in file order. A line with no pipe gives a row
                        ' without further sub-items, so reading SubItems(1) on it throws.
                        k = New ListViewItem(aArray)
                        ' Rows are appended and the list is never cleared here, so calling this
                        ' twice for the same file doubles its rows.
                        ListView1.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            ' Reached only after the whole file was read or skipped. Any exception while opening
            ' or reading is swallowed and the result stays False. Load discards this value, so
            ' callers cannot tell an empty file from a failed one.
            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView2. Load uses this list for the subject shown at
    ''' start, so its first row matters. An empty path falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim j As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView2.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        j = New ListViewItem(aArray)
                        ListView2.Items.Add(j)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView3. Load reads its eighth row for the lesson, so
    ''' row order in the file matters. An empty path falls back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView3.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView3.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView4 from the result-option file. An empty path
    ''' falls back to textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView4.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView4.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView5; Load passes QuestionRectangle.txt here. An
    ''' empty path falls back to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView5.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView5.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView6; Load passes QuestionCercle.txt here. An
    ''' empty path falls back to textfile6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView6.View = View.Details
                'property columnheader data type label ,text, image, tag,width bon moyen opérateur


                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView6.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView7; Load passes QuestionTrapeze.txt here. An
    ''' empty path falls back to textfile7.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView7.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView7.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView8; Load passes QuestionPave.txt here. An empty
    ''' path falls back to textfile8.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView8.View = View.Details
                'property columnheader data type label ,text, image, tag,width bon moyen opérateur


                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView8.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView9; Load passes QuestionLosange.txt here. An
    ''' empty path falls back to textfile9.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView9.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView9.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView10; Load passes QuestionTriangle.txt here. An
    ''' empty path falls back to textfile10.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView10.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView10.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView11; Load passes QuestionSphere.txt here. An
    ''' empty path falls back to textfile11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView11.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView11.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView12; Load passes QuestionCylindre.txt here. An
    ''' empty path falls back to textfile12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView12.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView12.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView13; Load passes QuestionChamp.txt here. An
    ''' empty path falls back to textfile13.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView13.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView13.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView14; Load passes QuestionCommerce.txt here. An
    ''' empty path falls back to textfile14.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView14.View = View.Details
                'property columnheader data type label ,text, image, tag,width bon moyen opérateur


                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView14.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView15; Load passes Nom.txt here. An empty path
    ''' falls back to textfile15.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView15.View = View.Details
                'property columnheader data type label ,text, image, tag,width

                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView15.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, filling ListView16. An empty path falls back to textfile16.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aArray() As String
        Dim myArraylist As New ArrayList
        Dim k As ListViewItem
        Dim bResult As Boolean = False

        Try
            Dim sText As String = ""
            'load the entire file
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            Dim fs As New StreamReader(sPath)

            'check to see if the txt file even exist then load all it content

            If System.IO.File.Exists(sPath) Then
                ' Load File in Listview
                ListView16.View = View.Details
                'property columnheader data type label ,text, image, tag,width bon moyen opérateur


                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do

                    sText = fs.ReadLine
                    If Not sText Is Nothing Then
                        aArray = sText.Split(sSeperator)
                        k = New ListViewItem(aArray)
                        ListView16.Items.Add(k)
                    End If

                Loop Until sText Is Nothing
                fs.Close()
            End If

            bResult = True

        Catch ex As Exception
        End Try

        Return bResult
    End Function
#End Region

End Class
