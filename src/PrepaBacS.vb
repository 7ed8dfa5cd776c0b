''' <summary>
''' Loads pipe-delimited text files into ListView controls: one sound list for ListView1 and one
''' file per subject for the subject ListViews. Load fills every list first, then copies each row's
''' first column into the matching subject selector, in row order. Selecting an entry in a selector
''' reads the row at the same index and gives its second column to one of two PDF viewer controls as
''' the document to display. Load also stops another form's media player and plays a sound whose
''' path comes from ListView1. The shared state is the ListViews: each handler works only because
''' selector index i and ListView row i describe the same entry.
''' </summary>
Public Class PrepaBacS

    ''' <summary>
    ''' Paths to the subject files, plus textfile1 for the sound list. Each Fill_TreeView function
    ''' falls back to its own field only when it is passed an empty path. Load passes explicit paths
    ''' for every call.
    ''' </summary>
    Private chemin As String : Private textfile1 As String : Private Maths As String : Private Pct As String
    Private Info As String : Private Svt As String : Private EtudeTexte As String : Private Dictee As String
    Private Redaction As String : Private Histoire As String : Private Geographie As String : Private Anglais As String : Private Allemand As String : Private Espagnol As String
    Private Latin As String : Private Lcn As String : Private Ecm As String : Private Sport As String
    Private Chinois As String : Private Langue As String : Private Philo As String : Private Litterature As String
    Private Physique As String : Private Chimie As String
    ''' <summary>
    ''' i holds the random row index chosen in Load. y through y22 hold Count - 1 for the subject
    ''' ListViews and act as inclusive upper bounds in For loops, so an empty list gives -1 and its
    ''' loop body never runs.
    ''' </summary>
    Private i As Integer : Private y, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13 As Integer : Private y14, y15, y16, y17, y18, y19, y20, y21, y22, y23 As Integer
    ''' <summary>
    ''' Row of ListView1 picked at random during Load.
    ''' </summary>
    Private item1 As ListViewItem

    ''' <summary>
    ''' Builds the fallback paths before InitializeComponent creates the controls. Nothing in this
    ''' constructor assigns chemin first, so here it is Nothing, and VB string concatenation treats
    ''' Nothing as an empty string. Each path therefore comes out as just its literal suffix, rooted
    ''' at the current drive, such as \SYVEBEX\BACS\pe\be\maths\bepcmaths.txt.
    ''' </summary>
    Public Sub New()

        textfile1 = chemin + "\SYVEBEX\Questionnaire\FichierSon.txt"
        Maths = chemin + "\SYVEBEX\BACS\pe\be\maths\bepcmaths.txt"
        Pct = chemin + "\SYVEBEX\BACS\pe\be\pct\bepcpct.txt"
        Info = chemin + "\SYVEBEX\BACS\pe\be\info\bepcinfo.txt"
        Svt = chemin + "\SYVEBEX\BACS\pe\be\svt\bepcsvt.txt"
        EtudeTexte = chemin + "\SYVEBEX\BACS\pe\be\etudetexte\bepcetudetexte.txt"
        Dictee = chemin + "\SYVEBEX\BACS\pe\be\dictee\bepcdictee.txt"
        Redaction = chemin + "\SYVEBEX\BACS\pe\be\redaction\bepcredaction.txt"
        Histoire = chemin + "\SYVEBEX\BACS\pe\be\histoire\bepchistoire.txt"
        Geographie = chemin + "\SYVEBEX\BACS\pe\be\geographie\bepcgeographie.txt"
        Anglais = chemin + "\SYVEBEX\BACS\pe\be\anglais\bepcanglais.txt"
        Allemand = chemin + "\SYVEBEX\BACS\pe\be\allemand\bepcallemand.txt"
        Espagnol = chemin + "\SYVEBEX\BACS\pe\be\espagnol\bepcespagnol.txt"
        Latin = chemin + "\SYVEBEX\BACS\pe\be\latin\bepclatin.txt"
        Lcn = chemin + "\SYVEBEX\BACS\pe\be\lcn\bepclcn.txt"
        Ecm = chemin + "\SYVEBEX\BACS\pe\be\ecm\bepcecm.txt"
        Sport = chemin + "\SYVEBEX\BACS\pe\be\sport\bepcsport.txt"
        Chinois = chemin + "\SYVEBEX\BACS\pe\be\chinois\bepcchinois.txt"
        Langue = chemin + "\SYVEBEX\BACS\pe\be\langue\bepclangue.txt"
        Philo = chemin + "\SYVEBEX\BACS\pe\be\philo\bepcphilo.txt"
        Litterature = chemin + "\SYVEBEX\BACS\pe\be\litterature\bepclitterature.txt"
        ' This fallback sits under BEPBACSC, while every other subject sits under BACS. Load
        ' passes its own path under BACS, so this value matters only if Fill_TreeViewPhysique
        ' receives an empty string.
        Physique = chemin + "\SYVEBEX\BEPBACSC\pe\be\physique\bepcphysique.txt"
        Chimie = chemin + "\SYVEBEX\BACS\pe\be\chimie\bepcchimie.txt"

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters here. All Fill calls run first because the random pick, the sound lookup and
    ''' the menu loops all read the Items counts and rows those calls produce. After that, the sound
    ''' is started, the viewer toolbar is hidden and the menus are filled.
    ''' </summary>
    Private Sub PrepaBacS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window caption is taken from the assembly name in the application info rather than a
        ' fixed title.
        Me.Text = My.Application.Info.AssemblyName
        ' Every call here passes a non-empty path, so the Optional defaults and the Len(sPath) = 0
        ' fallbacks are not reached from Load. The Boolean result of each call is ignored. A file
        ' that cannot be opened just leaves its ListView empty, and Load continues with the next
        ' call.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\FichierSon.txt", "|")

        ' Maths, Pct, Svt and Info rows end up in the first PDF viewer when selected. The
        ' remaining subjects with menus use the second viewer.
        Fill_TreeViewMaths(chemin + "\SYVEBEX\BACS\pe\be\maths\bepcmaths.txt", "|")

        Fill_TreeViewPct(chemin + "\SYVEBEX\BACS\pe\be\pct\bepcpct.txt", "|")

        Fill_TreeViewSvt(chemin + "\SYVEBEX\BACS\pe\be\svt\bepcsvt.txt", "|")

        Fill_TreeViewInfo(chemin + "\SYVEBEX\BACS\pe\be\info\bepcinfo.txt", "|")

        Fill_TreeViewAnglais(chemin + "\SYVEBEX\BACS\pe\be\anglais\bepcanglais.txt", "|")

        Fill_TreeViewEtudeTexte(chemin + "\SYVEBEX\BACS\pe\be\etudetexte\bepcetudetexte.txt", "|")

        Fill_TreeViewDictee(chemin + "\SYVEBEX\BACS\pe\be\dictee\bepcdictee.txt", "|")

        Fill_TreeViewRedaction(chemin + "\SYVEBEX\BACS\pe\be\redaction\bepcredaction.txt", "|")

        Fill_TreeViewHistoire(chemin + "\SYVEBEX\BACS\pe\be\histoire\bepchistoire.txt", "|")

        Fill_TreeViewEcm(chemin + "\SYVEBEX\BACS\pe\be\ecm\bepcecm.txt", "|")

        Fill_TreeViewGeographie(chemin + "\SYVEBEX\BACS\pe\be\geographie\bepcgeographie.txt", "|")

        Fill_TreeViewLcn(chemin + "\SYVEBEX\BACS\pe\be\lcn\bepclcn.txt", "|")

        Fill_TreeViewAllemand(chemin + "\SYVEBEX\BACS\pe\be\allemand\bepcallemand.txt", "|")

        Fill_TreeViewEspagnol(chemin + "\SYVEBEX\BACS\pe\be\espagnol\bepcespagnol.txt", "|")

        Fill_TreeViewSport(chemin + "\SYVEBEX\BACS\pe\be\sport\bepcsport.txt", "|")

        Fill_TreeViewChinois(chemin + "\SYVEBEX\BACS\pe\be\chinois\bepcchinois.txt", "|")

        Fill_TreeViewLatin(chemin + "\SYVEBEX\BACS\pe\be\latin\bepclatin.txt", "|")

        Fill_TreeViewPhilo(chemin + "\SYVEBEX\BACS\pe\be\philo\bepcphilo.txt", "|")

        ' This Physique path is under BACS, not the BEPBACSC folder held in the Physique field.
        Fill_TreeViewPhysique(chemin + "\SYVEBEX\BACS\pe\be\physique\bepcphysique.txt", "|")

        Fill_TreeViewChimie(chemin + "\SYVEBEX\BACS\pe\be\chimie\bepcchimie.txt", "|")

        Fill_TreeViewLangue(chemin + "\SYVEBEX\BACS\pe\be\langue\bepclangue.txt", "|")

        Fill_TreeViewLitterature(chemin + "\SYVEBEX\BACS\pe\be\litterature\bepclitterature.txt", "|")

        ' Seeds VB's Rnd from the system timer, so the row picked below differs from one run to
        ' the next.
        Randomize()

        ' Reaches the other form through its default instance and stops its player before the
        ' sound below starts, so the two do not play at the same time.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()

        ' Row count of the sound list, used as the upper limit for the random pick.
        i = ListView1.Items.Count

        ' Rnd returns a value in [0, 1), so Int(Count * Rnd()) falls in 0 .. Count - 1. For
        ' example, 12 rows with Rnd = 0.5 gives Int(6.0) = 6. An empty ListView1 gives 0, and
        ' Items(0) on the next line then throws, so Load stops there.
        i = Int(i * (Rnd() + 0))
        ' Keeps the chosen row in a field so it outlives Load.
        item1 = ListView1.Items(i)

        ' The sound path is the first column of the row at fixed index 9, so the sound file needs
        ' at least ten lines or this line throws. SoundPlayer loads the file and plays it
        ' asynchronously, so Load carries on without waiting. The file must be a WAV for
        ' SoundPlayer to play it.
        Dim lecteur As New System.Media.SoundPlayer("" + ListView1.Items.Item(9).SubItems.Item(0).Text + "")
        lecteur.Play()
        ' Hides the toolbar of the first PDF viewer only. AxAcroPDF2 keeps its default toolbar
        ' setting.
        Me.AxAcroPDF1.setShowToolbar(False)

        ' Upper bounds for the menu loops below. Each selection handler recomputes its own bound
        ' from the current count, so the handlers do not depend on these values staying current.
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


        ' Adds the first-column text of row i as entry i of MathsMenu, which keeps menu index and
        ' ListView row index aligned. Every loop below follows the same pattern for its own
        ' subject. Menus are filled once, so rows added to a ListView later would not appear in
        ' its menu.
        For i As Integer = 0 To y
            MathsMenu.Items.Add("" + ListViewMaths.Items(i).Text + "")
        Next
        For i As Integer = 0 To y2
            PctMenu.Items.Add("" + ListViewPct.Items(i).Text + "")
        Next
        For i As Integer = 0 To y3
            InfoMenu.Items.Add("" + ListViewInfo.Items(i).Text + "")
        Next
        For i As Integer = 0 To y4
            SvtMenu.Items.Add("" + ListViewSvt.Items(i).Text + "")
        Next

        ' From Histoire onward, the selection handlers load the chosen document into AxAcroPDF2
        ' instead of AxAcroPDF1.
        For i As Integer = 0 To y5
            HistoireMenu.Items.Add("" + ListViewHistoire.Items(i).Text + "")
        Next

        For i As Integer = 0 To y6
            GeographieMenu.Items.Add("" + ListViewGeographie.Items(i).Text + "")
        Next

        For i As Integer = 0 To y7
            EcmMenu.Items.Add("" + ListViewEcm.Items(i).Text + "")
        Next

        For i As Integer = 0 To y8
            EspagnolMenu.Items.Add("" + ListViewEspagnol.Items(i).Text + "")
        Next

        For i As Integer = 0 To y9
            AllemandMenu.Items.Add("" + ListViewAllemand.Items(i).Text + "")
        Next

        For i As Integer = 0 To y10
            AnglaisMenu.Items.Add("" + ListViewAnglais.Items(i).Text + "")
        Next

        For i As Integer = 0 To y11
            EtudeTexteMenu.Items.Add("" + ListViewEtudeTexte.Items(i).Text + "")
        Next

        For i As Integer = 0 To y12
            DicteeMenu.Items.Add("" + ListViewDictee.Items(i).Text + "")
        Next

        ' Redaction is the last subject copied into a menu here. The other ListViews are filled
        ' and counted, but Load adds none of their rows to a selector.
        For i As Integer = 0 To y13
            RedactionMenu.Items.Add("" + ListViewRedaction.Items(i).Text + "")
        Next
    End Sub

    ''' <summary>
    ''' Reads the sound list into ListView1, one row per line, with columns split on |. It returns
    ''' True once the whole file has been read, and False if anything throws, including a path that
    ''' cannot be opened. Rows are appended without clearing the list first, so calling it twice
    ''' duplicates every row.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                       Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            ' Only an explicit empty string reaches this fallback to textfile1. An omitted
            ' argument takes the Optional default path instead.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every file is split on | whatever value
            ' the caller passes.
            sSeperator = "|"

            ' The reader is opened before the File.Exists check. A missing file or folder throws
            ' here and jumps straight to the empty Catch, so the check below is reached only for a
            ' file that opened.
            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListView1.View = View.Details
                ' Details view, grid lines and full-row selection make every column of a row
                ' visible and selectable together.
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop. An empty line is not Nothing, so it still adds a row with one empty
                ' column.
                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        ' In ListView1 only the first column of a row is read later, as a sound
                        ' file path in Load.
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListView1.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            ' Reached only when nothing above threw, so True means the file opened and was read to
            ' the end.
            fReturn = True

        Catch Ex As Exception
        End Try
        ' False here means the Catch swallowed an exception; the caller gets no detail about why.
        Return fReturn
    End Function

    ''' <summary>
    ''' Same read, split and append routine, targeting ListViewMaths with the Maths field as its
    ''' empty-path fallback. Its rows become MathsMenu entries and are shown in AxAcroPDF1. The
    ''' Optional default path is the same one used by the other subject loaders, and Load never
    ''' relies on it.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            ' Fallback applies only to an explicit empty string, as in the sound-list loader.
            If Len(sPath) = 0 Then sPath = Maths
            sSeperator = "|"

            ' Opening before the existence check means a missing maths file ends here with False
            ' and an empty ListViewMaths.
            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        ' Splitting a line such as "Chapitre 1|cours1.pdf" gives two parts. The
                        ' first becomes the item's Text (SubItems(0)), which is the menu label.
                        ' The second becomes SubItems(1), the path given to the PDF viewer. A line
                        ' without | yields a single column, and selecting that entry would throw
                        ' on SubItems(1).
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewMaths.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            ' True only after the maths file has been read to the end.
            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function

    ''' <summary>
    ''' Loads ListViewPct, falling back to Pct on an empty path. Its rows feed PctMenu and open in
    ''' AxAcroPDF1. Each line needs a label and a document path separated by |.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                       Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Pct
            sSeperator = "|"

            ' A missing Pct file throws here, leaving PctMenu with no entries after Load.
            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        ' Extra fields beyond the second become further subitems that no handler
                        ' reads.
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewPct.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewSvt, falling back to Svt. Its rows become SvtMenu entries whose selection
    ''' opens the second column in AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Svt
            sSeperator = "|"

            ' Opening before checking existence means an unreadable Svt file gives an empty list
            ' and a False result.
            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewSvt.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewInfo, falling back to Info. InfoMenu is built from these rows, and selecting
    ''' an entry opens the document in AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Info
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        ' Row order in the file is the order of InfoMenu entries, because Load
                        ' copies rows by index.
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewInfo.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewHistoire, falling back to Histoire. Its rows feed HistoireMenu and open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Histoire
            sSeperator = "|"

            ' A missing history file throws here, so HistoireMenu stays empty.
            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewHistoire.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewGeographie, falling back to Geographie. Entries appear in GeographieMenu and
    ''' open in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Geographie
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        ' Each line must hold at least a label and a document path, or selecting
                        ' it later throws on SubItems(1).
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewGeographie.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewEcm, falling back to Ecm. Its rows feed EcmMenu and open in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                       Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Ecm
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewEcm.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewEtudeTexte, falling back to EtudeTexte. Its rows become EtudeTexteMenu entries
    ''' shown in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = EtudeTexte
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewEtudeTexte.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewRedaction, falling back to Redaction. Its rows feed RedactionMenu, the last
    ''' selector Load fills, and open in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Redaction
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewRedaction.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewDictee, falling back to Dictee. Its rows feed DicteeMenu and open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Dictee
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewDictee.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewAnglais, falling back to Anglais. Its rows feed AnglaisMenu and open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Anglais
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewAnglais.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewAllemand, falling back to Allemand. Its rows feed AllemandMenu and open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Allemand
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewAllemand.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewEspagnol, falling back to Espagnol. Its rows feed EspagnolMenu and open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Espagnol
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewEspagnol.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewLatin, falling back to Latin. Load counts these rows into y21 but copies none
    ''' of them into a selector.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Latin
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewLatin.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewChinois, falling back to Chinois. Load counts the rows into y19 and adds none
    ''' to a selector.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                       Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Chinois
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewChinois.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewLcn, falling back to Lcn. Its count goes into y22 in Load; no selector is
    ''' built from it there.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Lcn
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewLcn.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function

    ''' <summary>
    ''' Loads ListViewSport, falling back to Sport. Load records its count in y20 only.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Sport
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewSport.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewPhysique. Its empty-path fallback is the Physique field under BEPBACSC, while
    ''' Load passes the BACS path. Load records the count in y15 only.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Physique
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewPhysique.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function

    ''' <summary>
    ''' Loads ListViewChimie, falling back to Chimie. Load records its count in y14 only.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Chimie
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewChimie.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewPhilo, falling back to Philo. Load records its count in y16 only.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Philo
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewPhilo.View = View.Details
                ListViewPhilo.GridLines = True
                ListViewPhilo.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewPhilo.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewLangue, falling back to Langue. Load records its count in y17 only.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Langue
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewLangue.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function
    ''' <summary>
    ''' Loads ListViewLitterature, falling back to Litterature. Load records its count in y18 only.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString() As String
        Dim aryList As New ArrayList
        Dim fReturn As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = Litterature
            sSeperator = "|"

            Dim aryReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                '10-set the View property to Details
                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True

                Do
                    sLine = aryReader.ReadLine()

                    If Not sLine Is Nothing Then
                        aryString = sLine.Split(sSeperator)
                        Dim itm1 As New ListViewItem(aryString)
                        '14-add it to the ListView.Items collection
                        ListViewLitterature.Items.Add(itm1)
                    End If
                Loop Until sLine Is Nothing

                '15-close the reader
                aryReader.Close()
            End If

            fReturn = True

        Catch Ex As Exception
        End Try
        Return fReturn
    End Function

    ''' <summary>
    ''' Sets the first PDF viewer's source to the second column of the ListViewMaths row at the
    ''' selected index. The loop checks every row against SelectedIndex, which has the same effect
    ''' as indexing directly. A SelectedIndex of -1, meaning nothing is chosen, matches no row and
    ''' leaves the viewer unchanged. For example, choosing the third entry gives SelectedIndex 2, so
    ''' src becomes Items(2).SubItems(1).Text.
    ''' </summary>
    Private Sub MathsMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsMenu.SelectedIndexChanged
        y = ListViewMaths.Items.Count - 1
        For i As Integer = 0 To y
            If MathsMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewMaths.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same lookup for PctMenu, shown in AxAcroPDF1. The bound is recomputed from the current count
    ''' on each change.
    ''' </summary>
    Private Sub PctMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PctMenu.SelectedIndexChanged
        y2 = ListViewPct.Items.Count - 1
        For i As Integer = 0 To y2
            If PctMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewPct.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same lookup for InfoMenu into AxAcroPDF1. It relies on InfoMenu entry i having come from
    ''' ListViewInfo row i.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.SelectedIndexChanged
        y3 = ListViewInfo.Items.Count - 1
        For i As Integer = 0 To y3
            If InfoMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewInfo.Items(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same lookup for SvtMenu into AxAcroPDF1. A row with only one column throws when selected.
    ''' </summary>
    Private Sub SvtMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SvtMenu.SelectedIndexChanged
        y4 = ListViewSvt.Items.Count - 1
        For i As Integer = 0 To y4
            If SvtMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewSvt.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same index-to-row lookup as the maths handler, but it shows the history document in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistoireMenu.SelectedIndexChanged
        y5 = ListViewHistoire.Items.Count - 1
        For i As Integer = 0 To y5
            If HistoireMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewHistoire.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' GeographieMenu selection opens the row's second column in AxAcroPDF2. A cleared selection
    ''' (-1) changes nothing.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeographieMenu.SelectedIndexChanged
        y6 = ListViewGeographie.Items.Count - 1
        For i As Integer = 0 To y6
            If GeographieMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewGeographie.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' EcmMenu selection opens the matching ListViewEcm document in AxAcroPDF2.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcmMenu.SelectedIndexChanged
        y7 = ListViewEcm.Items.Count - 1
        For i As Integer = 0 To y7
            If EcmMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEcm.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' EspagnolMenu selection opens the matching ListViewEspagnol document in AxAcroPDF2.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EspagnolMenu.SelectedIndexChanged
        y8 = ListViewEspagnol.Items.Count - 1
        For i As Integer = 0 To y8
            If EspagnolMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEspagnol.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' AllemandMenu selection opens the matching ListViewAllemand document in AxAcroPDF2.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllemandMenu.SelectedIndexChanged
        y9 = ListViewAllemand.Items.Count - 1
        For i As Integer = 0 To y9
            If AllemandMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAllemand.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' AnglaisMenu selection opens the matching ListViewAnglais document in AxAcroPDF2.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnglaisMenu.SelectedIndexChanged
        y10 = ListViewAnglais.Items.Count - 1
        For i As Integer = 0 To y10
            If AnglaisMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAnglais.Items(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this to EtudeTexteMenu. It shows the selected
    ''' row's document in AxAcroPDF2.
    ''' </summary>
    Private Sub EtudeTextenMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtudeTexteMenu.SelectedIndexChanged
        y11 = ListViewEtudeTexte.Items.Count - 1
        For i As Integer = 0 To y11
            If EtudeTexteMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEtudeTexte.Items(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' DicteeMenu selection opens the matching ListViewDictee document in AxAcroPDF2.
    ''' </summary>
    Private Sub DicteeMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DicteeMenu.SelectedIndexChanged
        y12 = ListViewDictee.Items.Count - 1
        For i As Integer = 0 To y12
            If DicteeMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewDictee.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' RedactionMenu selection opens the matching ListViewRedaction document in AxAcroPDF2, by the
    ''' same index alignment set up in Load.
    ''' </summary>
    Private Sub RedactionMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedactionMenu.SelectedIndexChanged
        y13 = ListViewRedaction.Items.Count - 1
        For i As Integer = 0 To y13
            If RedactionMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewRedaction.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
End Class
