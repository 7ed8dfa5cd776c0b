Imports System.IO
Imports VB = Microsoft.VisualBasic

Partial Public Class FC1DevoirNbreRelatif

    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Nombre3 As System.Windows.Forms.TextBox
    Friend WithEvents Ordre As System.Windows.Forms.TextBox

    '===================================================================================================================

    Dim i As Integer
    Dim y As Integer
    Dim x As Integer
    Dim a As String
    Dim b As String

    '===================================================================================================================================

    Private Sub FC1DevoirNbreRelatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        ' The Fill_TreeView results are ignored, so a file that fails to load only shows up later
        ' as an empty list.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionNbreRelatif.txt")

        ' Only level "1" is offered, so Items(0) on the next line always exists.
        NiveauFait.Items.Add("1")

        NiveauFait.Text = NiveauFait.Items(0)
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
        Reste.Visible = False
        ' Now() is written with the current culture's date and time format.
        DateDuJour.Text = Now()
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least one row in both ListView2 and ListView3. A missing or empty subject or
        ' lesson file leaves the list empty, and Items(0) then throws.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(0).Text
        Timer1.Start()
        ' The countdown start value is the third field of the first line of OptionResultat.txt, so
        ' that line needs at least three "|" separated fields.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim choix As Integer
        Dim g As Integer
        Dim h As Integer

        '*******************************************************************************************************
        'Zone de saisi des valeurs de a et b

        Randomize()

        ' Index 0 holds "-" and index 1 holds "+", so a random 0 or 1 picks a sign with equal
        ' odds.
        signe1(i + 0) = "-"                                   'Initialisation de la table signe1 sign
        signe1(i + 1) = "+"

        signe2(y + 0) = "-"                                   'Initialisation de la table signe2 sign
        signe2(y + 1) = "+"

        '****************************************************************************************************

        choix = CInt(Int(4 * (VB.Rnd() + 0)))                'tirage au sort du choix
        g = CInt(Int(10 * (VB.Rnd() + 0)) + 2)
        i = CInt(Int(10 * (VB.Rnd() + 0)) + 2)

        If choix = 0 Then                                   'Addition

            Randomize()
            ' g is 0 to 49 and becomes the size of the first number.
            g = CInt(Int(50 * VB.Rnd() + 0))                  '** randomize seulement avant le premier random **
            h = CInt(Int(50 * VB.Rnd() + 0) + 1)
            i = i + 1
            ' Int(2 * Rnd) gives only 0 or 1, the two valid indexes of signe1 and signe2.
            i = CInt(Int(2 * VB.Rnd() + 0))
            y = y + 1
            y = CInt(Int(2 * VB.Rnd() + 0))

            ' i picks the sign of the first number and y the sign of the second. g can be 0, which
            ' gives "-0" or "+0", both worth 0.
            a = signe1(i) & g.ToString
            b = signe2(y) & h.ToString
            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString
            OperationFait.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ")"
            ' Int on the sign-prefixed strings turns them back into numbers, e.g. a = "-7", b =
            ' "+12" gives 5. With g between 0 and 49 and h between 1 and 50, the sum lies between
            ' -99 and 99.
            Tampon1Ok.Text = Int(a) + Int(b)
            ' Ordre keeps the same code as choix: 0 add, 1 subtract, 2 multiply, 3 divide.
            Ordre.Text = 0

        End If

        If choix = 1 Then                                   'Soustraction

            Randomize()
            g = CInt(Int(50 * VB.Rnd() + 0))
            ' h is 1 to 50 and never 0 in any branch, which keeps the divisor in the division
            ' branch non-zero.
            h = CInt(Int(50 * VB.Rnd() + 0) + 1)
            i = i + 1
            i = CInt(Int(2 * VB.Rnd() + 0))
            y = y + 1
            y = CInt(Int(2 * VB.Rnd() + 0))

            a = signe1(i) & g.ToString
            b = signe2(y) & h.ToString
            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString
            OperationFait.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ")"
            ' e.g. (-7) - (+12) stores -19. The result lies between -99 and 99.
            Tampon1Ok.Text = Int(a) - Int(b)
            Ordre.Text = 1

        End If

        If choix = 2 Then                                   'Multiplication

            Randomize()
            g = CInt(Int(50 * VB.Rnd() + 0))
            h = CInt(Int(50 * VB.Rnd() + 0) + 1)
            i = i + 1
            i = CInt(Int(2 * VB.Rnd() + 0))
            y = y + 1
            y = CInt(Int(2 * VB.Rnd() + 0))

            a = signe1(i) & g.ToString
            b = signe2(y) & h.ToString
            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString
            OperationFait.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ")"
            ' The product lies between -2450 and 2450, from 49 x 50 with opposite signs.
            Tampon1Ok.Text = Int(a) * Int(b)
            Ordre.Text = 2

        End If

        If choix = 3 Then                                   'Division

            Randomize()
            g = CInt(Int(50 * VB.Rnd() + 0))
            h = CInt(Int(50 * VB.Rnd() + 0) + 1)
            i = i + 1
            i = CInt(Int(2 * VB.Rnd() + 0))
            y = y + 1
            y = CInt(Int(2 * VB.Rnd() + 0))

            a = signe1(i) & g.ToString
            b = signe2(y) & h.ToString
            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString
            OperationFait.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ")"
            ' The quotient is rounded to 2 decimals, e.g. (-7) : (+12) = -0.5833 gives -0.58.
            ' Math.Round uses banker's rounding on exact midpoints, and the text takes the current
            ' culture's decimal separator.
            Tampon1Ok.Text = Math.Round(CDbl(a.ToString) / CDbl(b.ToString), 2)
            Ordre.Text = 3

        End If

        ' Once the question is shown, only the answer box takes input. Both buttons stay disabled
        ' and the level is locked for this question.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        ' Clears any answer left from before so the new question starts empty.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads a "|" separated text file into ListView1, one row per line. The first field is the row
    ''' text and the others are subitems. Returns True only when the whole file was read without an
    ''' exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean
        ' Requires Imports System.IO

        Dim words() As String           ' declare array to store words
        Dim myArrL As ArrayList = New  _
            ArrayList()              ' declare dynamic array to store child nodes
        Dim bRetVal As Boolean = False  ' declare return value
        Dim oNodeListViewItem As ListViewItem

        Try                         ' use try...catch to capture errors
            Dim sDataRecord As String = ""   ' declare string to store text line
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1 ' or specify the path and name of the file
            End If

            ' The separator is always "|", whatever is passed in.
            sSeperator = "|"    ' specify the file seperator

            ' The reader is opened before the existence check, so a missing file throws here and
            ' is caught below, returning False and leaving ListView1 empty.
            Dim oReader = New StreamReader(sPath)       ' declare text stream
            If (System.IO.File.Exists(sPath)) Then      ' check text file exists
                ' Set the ListView's multiple columns as Details view
                ListView1.View = View.Details
                ListView1.GridLines = True      ' Display Gridline
                ListView1.FullRowSelect = True  ' Allows Row select instead of just text
                Do                              ' loop through records in file - One/line
                    sDataRecord = oReader.ReadLine()           ' read record
                    ' ReadLine returns Nothing only at end of file. A blank line still adds a row
                    ' with empty text.
                    If Not (sDataRecord Is Nothing) Then       ' check if null
                        ' start processing record
                        'Split is used to split string into words,
                        'each seperated by | marker.  See file content
                        words = sDataRecord.Split(sSeperator)
                        ' populate listview control
                        oNodeListViewItem = New ListViewItem(words)
                        ListView1.Items.Add(oNodeListViewItem)
                    End If
                Loop Until sDataRecord Is Nothing
                oReader.Close()    ' close text file, no more read needed at this point
            End If
            ' Reached only when opening and reading did not throw. Any exception skips this and
            ' the function returns False.
            bRetVal = True         ' return value = true
        Catch ex As Exception
        End Try
        Return bRetVal            'return the true/false value
    End Function

    '========================================================================Chapitre 3

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        ' Requires Imports System.IO

        Dim words() As String           ' declare array to store words
        Dim myArrL As ArrayList = New  _
            ArrayList()              ' declare dynamic array to store child nodes
        Dim bRetVal As Boolean = False  ' declare return value
        Dim oNodeListViewItem As ListViewItem

        Try                         ' use try...catch to capture errors
            Dim sDataRecord As String = ""   ' declare string to store text line
            If Len(sPath) = 0 Then
                sPath = textfile2 ' or specify the path and name of the file
            End If

            sSeperator = "|"    ' specify the file seperator

            ' A missing file throws here, so ListView2 stays empty and the subject lookup in Load
            ' fails.
            Dim oReader = New StreamReader(sPath)       ' declare text stream
            If (System.IO.File.Exists(sPath)) Then      ' check text file exists
                ' Set the ListView's multiple columns as Details view
                ListView2.View = View.Details
                ListView2.GridLines = True      ' Display Gridline
                ListView2.FullRowSelect = True  ' Allows Row select instead of just text
                Do                              ' loop through records in file - One/line
                    sDataRecord = oReader.ReadLine()           ' read record
                    If Not (sDataRecord Is Nothing) Then       ' check if null
                        ' start processing record
                        'Split is used to split string into words,
                        'each seperated by | marker.  See file content
                        words = sDataRecord.Split(sSeperator)
                        ' populate listview control
                        oNodeListViewItem = New ListViewItem(words)
                        ListView2.Items.Add(oNodeListViewItem)
                    End If
                Loop Until sDataRecord Is Nothing
                oReader.Close()    ' close text file, no more read needed at this point
            End If
            bRetVal = True         ' return value = true
        Catch ex As Exception
        End Try
        Return bRetVal            'return the true/false value
    End Function

    '========================================================================Chapitre 4

    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        ' Requires Imports System.IO

        Dim words() As String           ' declare array to store words
        Dim myArrL As ArrayList = New  _
            ArrayList()              ' declare dynamic array to store child nodes
        Dim bRetVal As Boolean = False  ' declare return value
        Dim oNodeListViewItem As ListViewItem

        Try                         ' use try...catch to capture errors
            Dim sDataRecord As String = ""   ' declare string to store text line
            If Len(sPath) = 0 Then
                sPath = textfile3 ' or specify the path and name of the file
            End If

            sSeperator = "|"    ' specify the file seperator

            ' A missing file throws here, so ListView3 stays empty and the lesson lookup in Load
            ' fails.
            Dim oReader = New StreamReader(sPath)       ' declare text stream
            If (System.IO.File.Exists(sPath)) Then      ' check text file exists
                ' Set the ListView's multiple columns as Details view
                ListView3.View = View.Details
                ListView3.GridLines = True      ' Display Gridline
                ListView3.FullRowSelect = True  ' Allows Row select instead of just text
                Do                              ' loop through records in file - One/line
                    sDataRecord = oReader.ReadLine()           ' read record
                    If Not (sDataRecord Is Nothing) Then       ' check if null
                        ' start processing record
                        'Split is used to split string into words,
                        'each seperated by | marker.  See file content
                        words = sDataRecord.Split(sSeperator)
                        ' populate listview control
                        oNodeListViewItem = New ListViewItem(words)
                        ListView3.Items.Add(oNodeListViewItem)
                    End If
                Loop Until sDataRecord Is Nothing
                oReader.Close()    ' close text file, no more read needed at this point
            End If
            bRetVal = True         ' return value = true
        Catch ex As Exception
        End Try
        Return bRetVal            'return the true/false value
    End Function

    '========================================================================Chapitre 5

    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                     Optional ByVal sSeperator As String = "|") As Boolean
        ' Requires Imports System.IO

        Dim words() As String           ' declare array to store words
        Dim myArrL As ArrayList = New  _
            ArrayList()              ' declare dynamic array to store child nodes
        Dim bRetVal As Boolean = False  ' declare return value
        Dim oNodeListViewItem As ListViewItem

        Try                         ' use try...catch to capture errors
            Dim sDataRecord As String = ""   ' declare string to store text line
            If Len(sPath) = 0 Then
                sPath = textfile4 ' or specify the path and name of the file
            End If

            sSeperator = "|"    ' specify the file seperator

            ' A missing file throws here and leaves ListView4 empty, so the countdown lookup in
            ' Load fails.
            Dim oReader = New StreamReader(sPath)       ' declare text stream
            If (System.IO.File.Exists(sPath)) Then      ' check text file exists
                ' Set the ListView's multiple columns as Details view
                ListView4.View = View.Details
                ListView4.GridLines = True      ' Display Gridline
                ListView4.FullRowSelect = True  ' Allows Row select instead of just text
                Do                              ' loop through records in file - One/line
                    sDataRecord = oReader.ReadLine()           ' read record
                    If Not (sDataRecord Is Nothing) Then       ' check if null
                        ' start processing record
                        'Split is used to split string into words,
                        'each seperated by | marker.  See file content
                        words = sDataRecord.Split(sSeperator)
                        ' populate listview control
                        oNodeListViewItem = New ListViewItem(words)
                        ListView4.Items.Add(oNodeListViewItem)
                    End If
                Loop Until sDataRecord Is Nothing
                oReader.Close()    ' close text file, no more read needed at this point
            End If
            bRetVal = True         ' return value = true
        Catch ex As Exception
        End Try
        Return bRetVal            'return the true/false value
    End Function

    '========================================================================Chapitre 5

    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                     Optional ByVal sSeperator As String = "|") As Boolean
        ' Requires Imports System.IO

        Dim words() As String           ' declare array to store words
        Dim myArrL As ArrayList = New  _
            ArrayList()              ' declare dynamic array to store child nodes
        Dim bRetVal As Boolean = False  ' declare return value
        Dim oNodeListViewItem As ListViewItem

        Try                         ' use try...catch to capture errors
            Dim sDataRecord As String = ""   ' declare string to store text line
            If Len(sPath) = 0 Then
                sPath = textfile5 ' or specify the path and name of the file
            End If

            sSeperator = "|"    ' specify the file seperator

            ' A missing file throws here, and the function returns False with ListView5 empty.
            Dim oReader = New StreamReader(sPath)       ' declare text stream
            If (System.IO.File.Exists(sPath)) Then      ' check text file exists
                ' Set the ListView's multiple columns as Details view
                ListView5.View = View.Details
                ListView5.GridLines = True      ' Display Gridline
                ListView5.FullRowSelect = True  ' Allows Row select instead of just text
                Do                              ' loop through records in file - One/line
                    sDataRecord = oReader.ReadLine()           ' read record
                    If Not (sDataRecord Is Nothing) Then       ' check if null
                        ' start processing record
                        'Split is used to split string into words,
                        'each seperated by | marker.  See file content
                        words = sDataRecord.Split(sSeperator)
                        ' populate listview control
                        oNodeListViewItem = New ListViewItem(words)
                        ListView5.Items.Add(oNodeListViewItem)
                    End If
                Loop Until sDataRecord Is Nothing
                oReader.Close()    ' close text file, no more read needed at this point
            End If
            bRetVal = True         ' return value = true
        Catch ex As Exception
        End Try
        Return bRetVal            'return the true/false value
    End Function


End Class
