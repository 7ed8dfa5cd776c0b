' Loads pipe-separated text files, one per subject, into ListView controls when the form opens,
' then copies the first column of thirteen of those lists into selection controls. Picking an
' entry shows the PDF named in the second column of the matching row in one of two Acrobat
' viewers. PrepaCep_Load must run every Fill_ function before it builds the selection lists,
' because each list is copied row by row and the selection handlers rely on list index i matching
' ListView row i. Load also stops the media player on InterfaceGenerale and plays a sound whose
' path comes from a separate list file.
Imports WindowsApplication1.InterfaceGenerale
Imports System.Media
Imports System
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb      ' Si Base de donnée accessible par MDB

Public Class PrepaCep
    ''' <summary>
    ''' Prefix joined to the front of every \SYVEBEX path in this class. Nothing in this class
    ''' writes to it, so the field initializers below and PrepaCep_Load all use whatever value it
    ''' holds when the form is created.
    ''' </summary>
    Dim chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order when the form instance is built, so each path
    ''' captures chemin at that moment; changing chemin later does not rebuild these strings.
    ''' textfile1 is the fallback for Fill_TreeView when it receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
    '-----------------------Chemin textFile Bepc---------------------
    '----------------------------------------------------------------
    Dim Maths As String = chemin & "\SYVEBEX\BEPC\pe\be\maths\bepcmaths.txt"
    ''' <summary>
    ''' These per-subject fields are used only as fallbacks when a Fill_ function receives an empty
    ''' sPath. PrepaCep_Load passes its own literal strings built the same way, so changing a folder
    ''' name here alone does not change what Load reads.
    ''' </summary>
    Dim Pct As String = chemin & "\SYVEBEX\BEPC\pe\be\pct\bepcpct.txt"
    Dim Info As String = chemin & "\SYVEBEX\BEPC\pe\be\info\bepcinfo.txt"
    Dim Svt As String = chemin & "\SYVEBEX\BEPC\pe\be\svt\bepcsvt.txt"

    ''' <summary>
    ''' Etude de texte, dictée and rédaction rows feed EtudeTexteMenu, DicteeMenu and RedactionMenu;
    ''' histoire and géographie feed HistoireMenu and GeographieMenu. All five display in
    ''' AxAcroPDF2.
    ''' </summary>
    Dim EtudeTexte As String = chemin & "\SYVEBEX\BEPC\pe\be\etudetexte\bepcetudetexte.txt"
    Dim Dictee As String = chemin & "\SYVEBEX\BEPC\pe\be\dictee\bepcdictee.txt"
    Dim Redaction As String = chemin & "\SYVEBEX\BEPC\pe\be\redaction\bepcredaction.txt"
    Dim Histoire As String = chemin & "\SYVEBEX\BEPC\pe\be\histoire\bepchistoire.txt"
    Dim Geographie As String = chemin & "\SYVEBEX\BEPC\pe\be\geographie\bepcgeographie.txt"


    ''' <summary>
    ''' Anglais, Allemand and Espagnol get selection lists in Load; Latin and Lcn are read into
    ''' their ListViews but never copied into any selection control.
    ''' </summary>
    Dim Anglais As String = chemin & "\SYVEBEX\BEPC\pe\be\anglais\bepcanglais.txt"
    Dim Allemand As String = chemin & "\SYVEBEX\BEPC\pe\be\allemand\bepcallemand.txt"
    Dim Espagnol As String = chemin & "\SYVEBEX\BEPC\pe\be\espagnol\bepcespagnol.txt"
    Dim Latin As String = chemin & "\SYVEBEX\BEPC\pe\be\latin\bepclatin.txt"
    Dim Lcn As String = chemin & "\SYVEBEX\BEPC\pe\be\lcn\bepclcn.txt"

    ''' <summary>
    ''' Of this group only Ecm has a selection list (EcmMenu). Sport, Chinois, Langue, Philo,
    ''' Litterature, Physique and Chimie are loaded into ListViews and go no further in this class.
    ''' </summary>
    Dim Ecm As String = chemin & "\SYVEBEX\BEPC\pe\be\ecm\bepcecm.txt"
    Dim Sport As String = chemin & "\SYVEBEX\BEPC\pe\be\sport\bepcsport.txt"
    Dim Chinois As String = chemin & "\SYVEBEX\BEPC\pe\be\chinois\bepcchinois.txt"
    Dim Langue As String = chemin & "\SYVEBEX\BEPC\pe\be\langue\bepclangue.txt"
    Dim Philo As String = chemin & "\SYVEBEX\BEPC\pe\be\philo\bepcphilo.txt"
    Dim Litterature As String = chemin & "\SYVEBEX\BEPC\pe\be\litterature\bepclitterature.txt"
    Dim Physique As String = chemin & "\SYVEBEX\BEPC\pe\be\physique\bepcphysique.txt"
    Dim Chimie As String = chemin & "\SYVEBEX\BEPC\pe\be\chimie\bepcchimie.txt"
    ''' <summary>
    ''' Holds the random row index chosen in Load. The For loops in this class declare their own
    ''' local i, so they neither read nor change this field.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Each yN stores the last valid row index (Count - 1) of one ListView, and the loops run from
    ''' 0 to it. An empty list gives -1, so a loop over it runs zero times. y2 is tied to
    ''' ListViewPct even though its note mentions another subject.
    ''' </summary>
    Dim y As Integer   ' Pour Maths
    Dim y2 As Integer     ' Pour Calcul Rapides
    Dim y3 As Integer      ' Pour Informatique
    Dim y4 As Integer      ' Pour SVT
    Dim y5 As Integer     ' Pour Histoire
    Dim y6 As Integer     ' Pour Géographie
    Dim y7 As Integer     ' Pour ECM
    Dim y8 As Integer     ' Pour Espagnol
    Dim y9 As Integer     ' Pour Allemand
    Dim y10 As Integer     ' Pour Anglais
    Dim y11 As Integer     ' Pour Etude du Texte
    Dim y12 As Integer     ' Pour Dictee
    Dim y13 As Integer     ' Pour Expression Ecrite
    Dim y14 As Integer     ' Pour Chimie
    Dim y15 As Integer     ' Pour Physique
    Dim y16 As Integer     ' Pour Philo
    Dim y17 As Integer     ' Pour Langue
    Dim y18 As Integer     ' Pour Littérature
    Dim y19 As Integer     ' Pour Chinois
    Dim y20 As Integer     ' Pour Sport
    Dim y21 As Integer     ' Pour Latin
    Dim y22 As Integer     ' Pour Lcn
    Dim y23 As Integer
    ''' <summary>
    ''' Row of ListView1 picked at random in Load; it is stored here and not read again in this
    ''' class.
    ''' </summary>
    Dim item1 As ListViewItem

    ''' <summary>
    ''' Runs once when the form opens. It fills all twenty-three ListViews from their files, picks a
    ''' random row of ListView1, plays a sound, hides the first viewer's toolbar, and copies row
    ''' text into the thirteen selection lists. The fills must come first, since the copy loops read
    ''' the rows they create.
    ''' </summary>
    Private Sub PrepaCep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window title shows the assembly name rather than a fixed caption.
        Me.Text = My.Application.Info.AssemblyName
        ' Every call passes an explicit path and "|", so none of the Optional defaults in the
        ' Fill_ functions is used here. Their Boolean results are ignored, so a missing file
        ' simply leaves its ListView empty and Load continues.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\FichierSon.txt", "|")
        Fill_TreeViewMaths(chemin & "\SYVEBEX\BEPC\pe\be\maths\bepcmaths.txt", "|")
        Fill_TreeViewPct(chemin & "\SYVEBEX\BEPC\pe\be\pct\bepcpct.txt", "|")
        Fill_TreeViewSvt(chemin & "\SYVEBEX\BEPC\pe\be\svt\bepcsvt.txt", "|")
        Fill_TreeViewInfo(chemin & "\SYVEBEX\BEPC\pe\be\info\bepcinfo.txt", "|")
        Fill_TreeViewAnglais(chemin & "\SYVEBEX\BEPC\pe\be\anglais\bepcanglais.txt", "|")
        Fill_TreeViewEtudeTexte(chemin & "\SYVEBEX\BEPC\pe\be\etudetexte\bepcetudetexte.txt", "|")
        Fill_TreeViewDictee(chemin & "\SYVEBEX\BEPC\pe\be\dictee\bepcdictee.txt", "|")
        Fill_TreeViewRedaction(chemin & "\SYVEBEX\BEPC\pe\be\redaction\bepcredaction.txt", "|")
        Fill_TreeViewHistoire(chemin & "\SYVEBEX\BEPC\pe\be\histoire\bepchistoire.txt", "|")
        Fill_TreeViewEcm(chemin & "\SYVEBEX\BEPC\pe\be\ecm\bepcecm.txt", "|")
        Fill_TreeViewGeographie(chemin & "\SYVEBEX\BEPC\pe\be\geographie\bepcgeographie.txt", "|")
        Fill_TreeViewLcn(chemin & "\SYVEBEX\BEPC\pe\be\lcn\bepclcn.txt", "|")
        Fill_TreeViewAllemand(chemin & "\SYVEBEX\BEPC\pe\be\allemand\bepcallemand.txt", "|")
        Fill_TreeViewEspagnol(chemin & "\SYVEBEX\BEPC\pe\be\espagnol\bepcespagnol.txt", "|")
        Fill_TreeViewSport(chemin & "\SYVEBEX\BEPC\pe\be\sport\bepcsport.txt", "|")
        Fill_TreeViewChinois(chemin & "\SYVEBEX\BEPC\pe\be\chinois\bepcchinois.txt", "|")
        Fill_TreeViewLatin(chemin & "\SYVEBEX\BEPC\pe\be\latin\bepclatin.txt", "|")
        Fill_TreeViewPhilo(chemin & "\SYVEBEX\BEPC\pe\be\philo\bepcphilo.txt", "|")
        Fill_TreeViewPhysique(chemin & "\SYVEBEX\BEPC\pe\be\physique\bepcphysique.txt", "|")
        Fill_TreeViewChimie(chemin & "\SYVEBEX\BEPC\pe\be\chimie\bepcchimie.txt", "|")
        Fill_TreeViewLangue(chemin & "\SYVEBEX\BEPC\pe\be\langue\bepclangue.txt", "|")
        Fill_TreeViewLitterature(chemin & "\SYVEBEX\BEPC\pe\be\litterature\bepclitterature.txt", "|")
        ' Seeds Rnd from the system timer so the random row below differs from run to run.
        Randomize()
        ' Silences the player on InterfaceGenerale before this form starts its own sound, so the
        ' two do not overlap.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' Rnd returns a value from 0 up to but not including 1, so Int(Count * Rnd()) falls
        ' between 0 and Count - 1. Example: 12 rows and Rnd 0.5 give Int(6.0) = 6.
        i = Me.ListView1.Items.Count
        i = Int(i * Rnd())

        ' Requires ListView1 to hold at least one row, because an index into an empty collection
        ' throws.
        item1 = ListView1.Items(i)

        ' The sound path is the first column of row index 9, not of the random row, so the sound
        ' file list needs at least ten lines. SoundPlayer.Play plays on another thread, so Load
        ' continues while the sound plays.
        Dim player As New System.Media.SoundPlayer("" & ListView1.Items(9).SubItems(0).Text & "")
        player.Play()
        ' Only AxAcroPDF1 has its toolbar hidden; AxAcroPDF2 keeps its own setting.
        AxAcroPDF1.setShowToolbar(False)
        ' Counts are taken after all fills have finished. For example, a maths file of 4 lines
        ' gives y = 3 and the loop below adds rows 0 to 3.
        y = ListViewMaths.Items.Count - 1
        y2 = ListViewPct.Items.Count - 1
        y3 = ListViewInfo.Items.Count - 1
        y4 = ListViewSvt.Items.Count - 1
        y5 = ListViewHistoire.Items.Count - 1
        y6 = ListViewGeographie.Items.Count - 1
        y7 = ListViewEcm.Items.Count - 1
        y8 = ListViewEspagnol.Items.Count - 1
        y9 = ListViewAllemand.Items.Count - 1
        y10 = ListViewAnglais.Items.Count - 1
        y11 = ListViewEtudeTexte.Items.Count - 1
        y12 = ListViewDictee.Items.Count - 1
        y13 = ListViewRedaction.Items.Count - 1
        y14 = ListViewChimie.Items.Count - 1
        y15 = ListViewPhysique.Items.Count - 1
        y16 = ListViewPhilo.Items.Count - 1
        y17 = ListViewLangue.Items.Count - 1
        y18 = ListViewLitterature.Items.Count - 1
        y19 = ListViewChinois.Items.Count - 1
        y20 = ListViewSport.Items.Count - 1
        y21 = ListViewLatin.Items.Count - 1
        y22 = ListViewLcn.Items.Count - 1


        ' Copies each row's Text in order, so entry i of EpreuveMenu is row i of ListViewMaths.
        ' EpreuveMenu_SelectedIndexChanged depends on that alignment; sorting either control or
        ' inserting rows would make a selection open the wrong PDF.
        For i As Integer = 0 To y
            EpreuveMenu.Items.Add("" & ListViewMaths.Items(i).Text & "")

        Next
        ' ListViewPct rows go to CalculRapideMenu. Like the maths entries, they are later shown in
        ' AxAcroPDF1.
        For i As Integer = 0 To y2
            CalculRapideMenu.Items.Add("" & ListViewPct.Items(i).Text & "")

        Next
        For i As Integer = 0 To y3
            InfoMenu.Items.Add("" & ListViewInfo.Items(i).Text & "")

        Next
        For i As Integer = 0 To y4
            CultureGeneraleMenu.Items.Add("" & ListViewSvt.Items(i).Text & "")

        Next
        ' From here on, each list's handler targets AxAcroPDF2 instead of AxAcroPDF1.
        For i As Integer = 0 To y5
            HistoireMenu.Items.Add("" & ListViewHistoire.Items(i).Text & "")

        Next
        For i As Integer = 0 To y6
            GeographieMenu.Items.Add("" & ListViewGeographie.Items(i).Text & "")

        Next
        For i As Integer = 0 To y7
            EcmMenu.Items.Add("" & ListViewEcm.Items(i).Text & "")

        Next
        For i As Integer = 0 To y8
            EspagnolMenu.Items.Add("" & ListViewEspagnol.Items(i).Text & "")

        Next
        For i As Integer = 0 To y9
            AllemandMenu.Items.Add("" & ListViewAllemand.Items(i).Text & "")

        Next
        For i As Integer = 0 To y10
            AnglaisMenu.Items.Add("" & ListViewAnglais.Items(i).Text & "")

        Next
        ' Items are appended to what the selection list already holds. Running Load's loops a
        ' second time would list every entry twice and break the index-to-row match.
        For i As Integer = 0 To y11
            EtudeTexteMenu.Items.Add("" & ListViewEtudeTexte.Items(i).Text & "")


        Next
        For i As Integer = 0 To y12
            DicteeMenu.Items.Add("" & ListViewDictee.Items(i).Text & "")


        Next
        ' RedactionMenu is the last list filled. y14 to y22 are computed above but drive no loop,
        ' so the subjects they count get no selection control.
        For i As Integer = 0 To y13
            RedactionMenu.Items.Add("" & ListViewRedaction.Items(i).Text & "")


        Next
    End Sub
    ''' <summary>
    ''' Reads one text file into ListView1, one row per line, with fields split on "|". Load always
    ''' passes a path, so the Optional defaults apply only to callers that omit arguments. It
    ''' returns True when the read finishes without an exception and False when any step throws.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        ' Stays False unless the Try block runs to its end, so a False result also means the
        ' ListView may hold only the rows read before the error.
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            ' An empty path falls back to the textfile1 field. A Nothing path also has Len 0 and
            ' takes the same branch.
            If Len(sPath) = 0 Then
                sPath = textfile1

            End If
            ' The separator argument is overwritten, so every line is split on the pipe whatever a
            ' caller passes.
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ' Reached only after the StreamReader above has opened the file. A missing file
                ' makes that constructor throw, control jumps to the Catch, and ListView1 keeps
                ' its earlier settings and rows.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file. That ends both the inner If and the
                ' loop, so an empty file adds no rows but still returns True.
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        ' Example: the line "Sujet A|a.pdf" splits into {"Sujet A", "a.pdf"}. A
                        ' blank line yields one empty field and still adds a row with empty text.
                        aryFields = sStr.Split(sSeperator)
                        ' The array constructor makes the first field the item Text and each later
                        ' field a subitem. For ListView1 that first field is the sound path Load
                        ' reads through SubItems(0).
                        lvwItem = New ListViewItem(aryFields)

                        ' Rows are appended, not replaced, so loading the same file twice would
                        ' list each line twice.
                        ListView1.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                ' Reached only on the normal path; the stream is closed once the last line has
                ' been read.
                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Same line-by-line, pipe-split read as Fill_TreeView, aimed at ListViewMaths, whose rows
    ''' become EpreuveMenu entries and whose second column is the PDF shown in AxAcroPDF1. Load
    ''' always passes the maths path, so the Optional default path is never what Load reads.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            ' An empty argument falls back to the Maths field, which was built from chemin when
            ' the form was created.
            If Len(sPath) = 0 Then
                sPath = Maths

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        ' The split always produces at least one field, so every non-Nothing line
                        ' becomes a row, even one holding no pipe.
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ' Row order follows file order, and EpreuveMenu later uses that order as
                        ' its index.
                        ListViewMaths.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewPct the same way; its rows become CalculRapideMenu entries, and column two is
    ''' the PDF path shown in AxAcroPDF1. An empty sPath falls back to the Pct field.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Pct

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        ' A line with a trailing pipe, such as "Titre|a.pdf|", gives three fields,
                        ' the last one empty; the extra empty subitem is stored but never read.
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewPct.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                ' A read error between opening and this Close sends control to the Catch without
                ' reaching this line.
                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewSvt, the source for CultureGeneraleMenu and for PDFs opened in AxAcroPDF1. An
    ''' empty sPath falls back to the Svt field.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Svt

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        ' Each row needs at least two fields for its selection handler, because
                        ' SubItems(1) on a one-field row throws an ArgumentOutOfRangeException
                        ' there.
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewSvt.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewInfo, the source for InfoMenu, with column two shown in AxAcroPDF1. An empty
    ''' path falls back to the Info field.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Info

            End If
            ' Forced to "|" here too, so InfoMenu text is everything before the first pipe on each
            ' line.
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewInfo.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewHistoire for HistoireMenu; its PDFs open in AxAcroPDF2 rather than AxAcroPDF1.
    ''' An empty path falls back to the Histoire field.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Histoire

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ' Row i here becomes entry i of HistoireMenu, because Load copies the rows
                        ' in this same order.
                        ListViewHistoire.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewGeographie for GeographieMenu, viewed in AxAcroPDF2. An empty path falls back
    ''' to the Geographie field.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Geographie

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewGeographie.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewEcm for EcmMenu, viewed in AxAcroPDF2. An empty path falls back to the Ecm
    ''' field.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Ecm

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewEcm.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewEtudeTexte for EtudeTexteMenu, viewed in AxAcroPDF2. An empty path falls back
    ''' to the EtudeTexte field.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = EtudeTexte

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewEtudeTexte.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewRedaction for RedactionMenu, viewed in AxAcroPDF2. An empty path falls back to
    ''' the Redaction field.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Redaction

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewRedaction.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewDictee for DicteeMenu, viewed in AxAcroPDF2. An empty path falls back to the
    ''' Dictee field.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Dictee

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewDictee.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewAnglais for AnglaisMenu, viewed in AxAcroPDF2. An empty path falls back to the
    ''' Anglais field.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Anglais

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewAnglais.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewAllemand for AllemandMenu, viewed in AxAcroPDF2. An empty path falls back to
    ''' the Allemand field.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Allemand

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewAllemand.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewEspagnol for EspagnolMenu, viewed in AxAcroPDF2. An empty path falls back to
    ''' the Espagnol field.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Espagnol

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewEspagnol.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewLatin. Load counts its rows into y21 but builds no selection list from them,
    ''' so these rows are only displayed by the ListView itself.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Latin

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewLatin.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewChinois. Its count goes to y19 and nothing further reads the rows in this
    ''' class.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Chinois

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewChinois.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewLcn, counted into y22 only. An empty path falls back to the Lcn field.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Lcn

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewLcn.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewSport, counted into y20 only. An empty path falls back to the Sport field.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Sport

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewSport.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewPhysique, counted into y15 only. An empty path falls back to the Physique
    ''' field.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Physique

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewPhysique.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewChimie, counted into y14 only. An empty path falls back to the Chimie field.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Chimie

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewChimie.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewPhilo, counted into y16 only. An empty path falls back to the Philo field.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
                Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Philo

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewPhilo.View = View.Details
                ListViewPhilo.GridLines = True
                ListViewPhilo.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewPhilo.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewLangue, counted into y17 only. An empty path falls back to the Langue field.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Langue

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewLangue.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Fills ListViewLitterature, counted into y18 only. An empty path falls back to the
    ''' Litterature field.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt",
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFields() As String
        Dim aryList As New ArrayList()
        Dim lvwItem As ListViewItem
        Dim itmFile As System.IO.StreamReader
        Dim sStr As String
        Dim Success As Boolean = False

        Try
            ' Initialize variables.
            sStr = ""

            If Len(sPath) = 0 Then
                sPath = Litterature

            End If
            sSeperator = "|"
            ' Load list from file.
            itmFile = New System.IO.StreamReader(sPath)
            ' Add list items to ListView object.
            If System.IO.File.Exists(sPath) Then
                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True
                Do
                    sStr = itmFile.ReadLine()
                    If Not (sStr Is Nothing) Then
                        aryFields = sStr.Split(sSeperator)
                        lvwItem = New ListViewItem(aryFields)

                        ListViewLitterature.Items.Add(lvwItem)
                    End If

                Loop While Not (sStr Is Nothing)

                itmFile.Close()
            End If
            ' Set variables.
            Success = True

        Catch oException As Exception
            ' Could not load file into ListView object.

        End Try
        ' Return variables.

        Return Success


    End Function

    ''' <summary>
    ''' Maps the selected EpreuveMenu entry back to its ListViewMaths row and loads that row's PDF
    ''' into AxAcroPDF1. It scans every row index and acts on the one equal to SelectedIndex, which
    ''' works only because Load copied the rows in order.
    ''' </summary>
    Private Sub EpreuveMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EpreuveMenu.SelectedIndexChanged

        ' The count is re-read on each selection, so y always matches the current row count.
        y = ListViewMaths.Items.Count - 1

        For i As Integer = 0 To y


            ' With no selection, SelectedIndex is -1, no i matches, and the viewer keeps its
            ' current document. Example: choosing the third entry gives index 2, so row 2's second
            ' field becomes the source.
            If EpreuveMenu.SelectedIndex = i Then
                ' Setting src makes the Acrobat control open the file at that path. The value is
                ' the raw text of the line's second field, so a relative path resolves against the
                ' process's current directory.
                AxAcroPDF1.src = ListViewMaths.Items(i).SubItems(1).Text
            End If


        Next


    End Sub
    ''' <summary>
    ''' Same index-to-row lookup for CalculRapideMenu over ListViewPct, shown in AxAcroPDF1.
    ''' </summary>
    Private Sub CalculRapideMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculRapideMenu.SelectedIndexChanged
        y2 = ListViewPct.Items.Count - 1
        For i As Integer = 0 To y2

            If CalculRapideMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewPct.Items(i).SubItems(1).Text

            End If
        Next
    End Sub

    ''' <summary>
    ''' Same lookup for InfoMenu over ListViewInfo; the PDF also replaces whatever AxAcroPDF1 was
    ''' showing from the other lists.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InfoMenu.SelectedIndexChanged
        y3 = ListViewInfo.Items.Count - 1
        For i As Integer = 0 To y3

            If InfoMenu.SelectedIndex = i Then

                AxAcroPDF1.src = ListViewInfo.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' CultureGeneraleMenu maps to ListViewSvt rows, the last list that uses AxAcroPDF1.
    ''' </summary>
    Private Sub CultureGeneraleMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CultureGeneraleMenu.SelectedIndexChanged
        y4 = ListViewSvt.Items.Count - 1
        For i As Integer = 0 To y4

            If CultureGeneraleMenu.SelectedIndex = i Then

                AxAcroPDF1.src = ListViewSvt.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same lookup for HistoireMenu over ListViewHistoire. This handler and the ones after it write
    ''' to AxAcroPDF2, so both viewers can show a document at once.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HistoireMenu.SelectedIndexChanged
        y5 = ListViewHistoire.Items.Count - 1
        For i As Integer = 0 To y5

            If HistoireMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewHistoire.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' GeographieMenu entry i opens ListViewGeographie row i in AxAcroPDF2.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GeographieMenu.SelectedIndexChanged
        y6 = ListViewGeographie.Items.Count - 1
        For i As Integer = 0 To y6

            If GeographieMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewGeographie.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' EcmMenu entry i opens ListViewEcm row i in AxAcroPDF2.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EcmMenu.SelectedIndexChanged
        y7 = ListViewEcm.Items.Count - 1
        For i As Integer = 0 To y7

            If EcmMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewEcm.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' EspagnolMenu entry i opens ListViewEspagnol row i in AxAcroPDF2.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EspagnolMenu.SelectedIndexChanged
        y8 = ListViewEspagnol.Items.Count - 1
        For i As Integer = 0 To y8

            If EspagnolMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewEspagnol.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' AllemandMenu entry i opens ListViewAllemand row i in AxAcroPDF2.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AllemandMenu.SelectedIndexChanged
        y9 = ListViewAllemand.Items.Count - 1
        For i As Integer = 0 To y9

            If AllemandMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewAllemand.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' AnglaisMenu entry i opens ListViewAnglais row i in AxAcroPDF2.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AnglaisMenu.SelectedIndexChanged
        y10 = ListViewAnglais.Items.Count - 1
        For i As Integer = 0 To y10

            If AnglaisMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewAnglais.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, binds this to EtudeTexteMenu; entry i opens
    ''' ListViewEtudeTexte row i in AxAcroPDF2.
    ''' </summary>
    Private Sub EtudeTextenMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EtudeTexteMenu.SelectedIndexChanged
        y11 = ListViewEtudeTexte.Items.Count - 1
        For i As Integer = 0 To y11

            If EtudeTexteMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewEtudeTexte.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' DicteeMenu entry i opens ListViewDictee row i in AxAcroPDF2.
    ''' </summary>
    Private Sub DicteeMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DicteeMenu.SelectedIndexChanged
        y12 = ListViewDictee.Items.Count - 1
        For i As Integer = 0 To y12

            If DicteeMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewDictee.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' RedactionMenu entry i opens ListViewRedaction row i in AxAcroPDF2, the last of the thirteen
    ''' selection handlers.
    ''' </summary>
    Private Sub RedactionMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RedactionMenu.SelectedIndexChanged
        y13 = ListViewRedaction.Items.Count - 1
        For i As Integer = 0 To y13

            If RedactionMenu.SelectedIndex = i Then

                AxAcroPDF2.src = ListViewRedaction.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
End Class
