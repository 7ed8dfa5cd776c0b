''' <summary>
''' Loads twenty-three '|'-separated text files into ListViews when the form opens: one list of
''' sounds and twenty-two subject lists. It then plays a sound named in the sound list and copies
''' the first column of thirteen subject lists into matching selection controls. Picking an entry in
''' one of those controls reads the ListView row with the same index and points a PDF viewer at that
''' row's second field. Maths, Pct, Info and Svt use AxAcroPDF1; the other nine use AxAcroPDF2. The
''' y fields hold each list's last index: Load sets them, and each handler rewrites its own before
''' scanning.
''' </summary>
Public Class PrepaProbaA
    ''' <summary>
    ''' Root folder placed in front of every data path in this form, both in the field initializers
    ''' below and in the calls made by Load.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Field initializers run once, when the form object is constructed, so these paths join
    ''' whatever chemin holds at that moment and do not follow later changes to it. Each one is read
    ''' only by the Fill function that uses it as the fallback for an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\FichierSon.txt"
    ''' <summary>
    ''' Fallback for Fill_TreeViewMaths; each field below pairs the same way with the Fill function
    ''' carrying its name.
    ''' </summary>
    Dim Maths As String = chemin + "\SYVEBEX\PROBAS\pe\be\maths\bepcmaths.txt"
    Dim Pct As String = chemin + "\SYVEBEX\PROBAS\pe\be\pct\bepcpct.txt"
    Dim Info As String = chemin + "\SYVEBEX\PROBAS\pe\be\info\bepcinfo.txt"
    Dim Svt As String = chemin + "\SYVEBEX\PROBAS\pe\be\svt\bepcsvt.txt"
    Dim EtudeTexte As String = chemin + "\SYVEBEX\PROBAS\pe\be\etudetexte\bepcetudetexte.txt"
    Dim Dictee As String = chemin + "\SYVEBEX\PROBAS\pe\be\dictee\bepcdictee.txt"
    Dim Redaction As String = chemin + "\SYVEBEX\PROBAS\pe\be\redaction\bepcredaction.txt"
    Dim Histoire As String = chemin + "\SYVEBEX\PROBAS\pe\be\histoire\bepchistoire.txt"
    Dim Geographie As String = chemin + "\SYVEBEX\PROBAS\pe\be\geographie\bepcgeographie.txt"
    Dim Anglais As String = chemin + "\SYVEBEX\PROBAS\pe\be\anglais\bepcanglais.txt"
    Dim Allemand As String = chemin + "\SYVEBEX\PROBAS\pe\be\allemand\bepcallemand.txt"
    Dim Espagnol As String = chemin + "\SYVEBEX\PROBAS\pe\be\espagnol\bepcespagnol.txt"
    Dim Latin As String = chemin + "\SYVEBEX\PROBAS\pe\be\latin\bepclatin.txt"
    Dim Lcn As String = chemin + "\SYVEBEX\PROBAS\pe\be\lcn\bepclcn.txt"
    Dim Ecm As String = chemin + "\SYVEBEX\PROBAS\pe\be\ecm\bepcecm.txt"
    Dim Sport As String = chemin + "\SYVEBEX\PROBAS\pe\be\sport\bepcsport.txt"
    Dim Chinois As String = chemin + "\SYVEBEX\PROBAS\pe\be\chinois\bepcchinois.txt"
    Dim Langue As String = chemin + "\SYVEBEX\PROBAS\pe\be\langue\bepclangue.txt"
    Dim Philo As String = chemin + "\SYVEBEX\PROBAS\pe\be\philo\bepcphilo.txt"
    Dim Litterature As String = chemin + "\SYVEBEX\PROBAS\pe\be\litterature\bepclitterature.txt"
    Dim Physique As String = chemin + "\SYVEBEX\PROBAS\pe\be\physique\bepcphysique.txt"
    Dim Chimie As String = chemin + "\SYVEBEX\PROBAS\pe\be\chimie\bepcchimie.txt"
    ''' <summary>
    ''' i is the random row index chosen in Load. y through y22 hold Count - 1 of a subject
    ''' ListView, the last valid index, used as inclusive For bounds. Load sets them once, and each
    ''' selection handler overwrites its own before scanning.
    ''' </summary>
    Private i, y, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17, y18, y19, y20, y21, y22, y23 As Integer
    ''' <summary>
    ''' Row of the sound list picked at random during Load.
    ''' </summary>
    Dim item1 As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Order matters: all ListViews are filled first and only then read for the random row, the
    ''' sound, the bounds and the menus, so moving any of those reads above the Fill calls would
    ''' leave it working on empty lists.
    ''' </summary>
    Private Sub PrepaProbaA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the assembly name rather than a fixed caption.
        Me.Text = My.Application.Info.AssemblyName

        ' Each call rebuilds its full path from chemin instead of using the matching field, so a
        ' path argument is never empty here and the fallbacks are not taken. The Boolean results
        ' are ignored: a file that cannot be opened just leaves its ListView empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\FichierSon.txt", "|")
        ' The twenty-two subject files follow; '|' is passed each time, though every Fill function
        ' forces that separator anyway.
        Fill_TreeViewMaths(chemin + "\SYVEBEX\PROBAS\pe\be\maths\bepcmaths.txt", "|")
        Fill_TreeViewPct(chemin + "\SYVEBEX\PROBAS\pe\be\pct\bepcpct.txt", "|")
        Fill_TreeViewSvt(chemin + "\SYVEBEX\PROBAS\pe\be\svt\bepcsvt.txt", "|")
        Fill_TreeViewInfo(chemin + "\SYVEBEX\PROBAS\pe\be\info\bepcinfo.txt", "|")
        Fill_TreeViewAnglais(chemin + "\SYVEBEX\PROBAS\pe\be\anglais\bepcanglais.txt", "|")
        Fill_TreeViewEtudeTexte(chemin + "\SYVEBEX\PROBAS\pe\be\etudetexte\bepcetudetexte.txt", "|")
        Fill_TreeViewDictee(chemin + "\SYVEBEX\PROBAS\pe\be\dictee\bepcdictee.txt", "|")
        Fill_TreeViewRedaction(chemin + "\SYVEBEX\PROBAS\pe\be\redaction\bepcredaction.txt", "|")
        Fill_TreeViewHistoire(chemin + "\SYVEBEX\PROBAS\pe\be\histoire\bepchistoire.txt", "|")
        Fill_TreeViewEcm(chemin + "\SYVEBEX\PROBAS\pe\be\ecm\bepcecm.txt", "|")
        Fill_TreeViewGeographie(chemin + "\SYVEBEX\PROBAS\pe\be\geographie\bepcgeographie.txt", "|")
        Fill_TreeViewLcn(chemin + "\SYVEBEX\PROBAS\pe\be\lcn\bepclcn.txt", "|")
        Fill_TreeViewAllemand(chemin + "\SYVEBEX\PROBAS\pe\be\allemand\bepcallemand.txt", "|")
        Fill_TreeViewEspagnol(chemin + "\SYVEBEX\PROBAS\pe\be\espagnol\bepcespagnol.txt", "|")
        Fill_TreeViewSport(chemin + "\SYVEBEX\PROBAS\pe\be\sport\bepcsport.txt", "|")
        Fill_TreeViewChinois(chemin + "\SYVEBEX\PROBAS\pe\be\chinois\bepcchinois.txt", "|")
        Fill_TreeViewLatin(chemin + "\SYVEBEX\PROBAS\pe\be\latin\bepclatin.txt", "|")
        Fill_TreeViewPhilo(chemin + "\SYVEBEX\PROBAS\pe\be\philo\bepcphilo.txt", "|")
        Fill_TreeViewPhysique(chemin + "\SYVEBEX\PROBAS\pe\be\physique\bepcphysique.txt", "|")
        Fill_TreeViewChimie(chemin + "\SYVEBEX\PROBAS\pe\be\chimie\bepcchimie.txt", "|")
        Fill_TreeViewLangue(chemin + "\SYVEBEX\PROBAS\pe\be\langue\bepclangue.txt", "|")
        Fill_TreeViewLitterature(chemin + "\SYVEBEX\PROBAS\pe\be\litterature\bepclitterature.txt", "|")

        ' Seeds the Rnd generator from the system timer so the random row differs between runs.
        Randomize()
        ' Stops whatever the media player on the InterfaceGenerale form is playing before this
        ' form starts its own sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()

        i = ListView1.Items.Count

        ' Rnd returns a value in [0, 1), so Int(Count * Rnd) is a row index from 0 to Count - 1.
        ' For example, 12 rows and Rnd = 0.55 give Int(6.6) = 6; adding 0 changes nothing. With
        ' zero rows i is 0 and the next line throws, so the sound file must have at least one
        ' line.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)

        ' The sound comes from the first field of row 9, the tenth line of the sound file, not
        ' from the random row, so that file needs at least ten lines. The field is handed to
        ' SoundPlayer as a file path.
        Dim simpleSound As New System.Media.SoundPlayer("" + ListView1.Items(9).SubItems(0).Text + "")
        ' Play returns at once and plays on another thread, so Load carries on while the sound
        ' runs; SoundPlayer only plays WAV data.
        simpleSound.Play()

        ' Only AxAcroPDF1 gets its toolbar turned off; AxAcroPDF2 keeps whatever setting it
        ' already has.
        AxAcroPDF1.setShowToolbar(0)

        ' Each bound is Count - 1 because the loops below are inclusive. An empty list gives -1,
        ' and a For from 0 to -1 runs zero times, so a missing file simply yields an empty menu.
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

        ' Menu entry k is copied from ListView row k, and the handlers depend on that index match;
        ' sorting or inserting entries in these menus would make a choice open another row's
        ' document.
        Dim k As Integer
        For k = 0 To y
            ' Text is the first '|' field of the line, so the menu shows titles while the path in
            ' the second field stays in the ListView.
            MathsMenu.Items.Add("" + ListViewMaths.Items(k).Text + "")
        Next k
        For k = 0 To y2
            PctMenu.Items.Add("" + ListViewPct.Items(k).Text + "")
        Next k
        For k = 0 To y3
            InfoMenu.Items.Add("" + ListViewInfo.Items(k).Text + "")
        Next k
        For k = 0 To y4
            SvtMenu.Items.Add("" + ListViewSvt.Items(k).Text + "")
        Next k
        ' From Histoire on, the menus filled here feed AxAcroPDF2 instead of AxAcroPDF1.
        For k = 0 To y5
            HistoireMenu.Items.Add("" + ListViewHistoire.Items(k).Text + "")
        Next k
        For k = 0 To y6
            GeographieMenu.Items.Add("" + ListViewGeographie.Items(k).Text + "")
        Next k
        For k = 0 To y7
            EcmMenu.Items.Add("" + ListViewEcm.Items(k).Text + "")
        Next k
        For k = 0 To y8
            EspagnolMenu.Items.Add("" + ListViewEspagnol.Items(k).Text + "")
        Next k
        For k = 0 To y9
            AllemandMenu.Items.Add("" + ListViewAllemand.Items(k).Text + "")
        Next k
        For k = 0 To y10
            AnglaisMenu.Items.Add("" + ListViewAnglais.Items(k).Text + "")
        Next k
        For k = 0 To y11
            EtudeTexteMenu.Items.Add("" + ListViewEtudeTexte.Items(k).Text + "")
        Next k
        For k = 0 To y12
            DicteeMenu.Items.Add("" + ListViewDictee.Items(k).Text + "")
        Next k
        ' Redaction is the last list copied; Chimie, Physique, Philo, Langue, Litterature,
        ' Chinois, Sport, Latin and Lcn have bounds stored above but no menu filled in this
        ' method.
        For k = 0 To y13
            RedactionMenu.Items.Add("" + ListViewRedaction.Items(k).Text + "")
        Next k

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one item per line, and returns True once the
    ''' read finishes. The optional defaults only apply when a caller omits an argument; Load always
    ''' passes both.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        ' Starts as False so that any exception caught below leaves False as the result.
        Fill_TreeView = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passed is overwritten, so only '|' ever splits lines.
            sSeperator = "|"
            ' The reader is opened before the existence test. A missing file therefore throws
            ' here, control jumps to the Catch, and the function returns False with ListView1
            ' untouched; File.Exists is only reached for a file that already opened.
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Switches to Details view with grid lines and whole-row selection before any rows
                ' are added.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing only at end of file; a blank line comes back as a
                    ' zero-length string and still becomes a row with empty text.
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' CType of the one-character string yields the Char '|'. For
                        ' 'Titre|dossier\sujet.pdf' the array has two elements; the ListViewItem
                        ' constructor makes the first the item text and the rest subitems, so
                        ' SubItems(1).Text is 'dossier\sujet.pdf'.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListView1.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                ' Close is reached only when every line was read without an exception.
                TextFileReader.Close()
            End If
            ' True means the loop ran to end of file, even if the file had no lines.
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, filling ListViewMaths; each row's second field is the
    ''' document path MathsMenu later hands to AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewMaths = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Maths field.
                sPath = Maths
            End If
            sSeperator = "|"
            ' A missing file throws here and leaves ListViewMaths empty, which in turn gives
            ' MathsMenu no entries.
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' Each line needs at least two fields, because the MathsMenu handler reads
                        ' SubItems(1) of the chosen row.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewMaths.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            ' Reached only after the whole file was read; any exception skips it and the result
            ' stays False.
            Fill_TreeViewMaths = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewPct from its file; only the target list and fallback field differ from the
    ''' Maths version.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewPct = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Pct field.
                sPath = Pct
            End If
            sSeperator = "|"
            ' Opening fails with an exception for a missing file, so the Catch returns False and
            ' ListViewPct stays empty.
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' Fields split on '|'; the second one is what PctMenu later loads into
                        ' AxAcroPDF1.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewPct.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewPct = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewSvt, whose rows feed SvtMenu and, through it, AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewSvt = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Svt field.
                sPath = Svt
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' A line with extra '|' separators produces extra subitems; only the first
                        ' two fields are read elsewhere in this form.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewSvt.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewSvt = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewInfo, the source for InfoMenu and AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewInfo = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Info field.
                sPath = Info
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' The first field becomes the InfoMenu entry text; the second is the PDF
                        ' source used on selection.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewInfo.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewInfo = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewHistoire; its rows feed HistoireMenu, whose handler loads the second field
    ''' into AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewHistoire = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Histoire field.
                sPath = Histoire
            End If
            sSeperator = "|"
            ' An unreadable file ends the function here via the Catch, leaving the list and its
            ' menu empty.
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewHistoire.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewHistoire = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewGeographie, the source for GeographieMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewGeographie = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Geographie field.
                sPath = Geographie
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        ' Row order follows line order in the file, which is also the order of the
                        ' GeographieMenu entries.
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewGeographie.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewGeographie = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewEcm for EcmMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewEcm = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Ecm field.
                sPath = Ecm
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewEcm.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewEcm = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewEtudeTexte for EtudeTexteMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewEtudeTexte = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the EtudeTexte field.
                sPath = EtudeTexte
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewEtudeTexte.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewEtudeTexte = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewRedaction, the last list that Load copies into a menu.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewRedaction = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Redaction field.
                sPath = Redaction
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewRedaction.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewRedaction = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewDictee for DicteeMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewDictee = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Dictee field.
                sPath = Dictee
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewDictee.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewDictee = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewAnglais for AnglaisMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewAnglais = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Anglais field.
                sPath = Anglais
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewAnglais.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewAnglais = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewAllemand for AllemandMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewAllemand = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Allemand field.
                sPath = Allemand
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewAllemand.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewAllemand = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewEspagnol for EspagnolMenu and AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewEspagnol = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Espagnol field.
                sPath = Espagnol
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewEspagnol.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewEspagnol = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewLatin; Load stores its last index in y21 but fills no menu from it.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewLatin = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Latin field.
                sPath = Latin
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewLatin.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewLatin = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewChinois; Load records its last index in y19 and fills no menu from it.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewChinois = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Chinois field.
                sPath = Chinois
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewChinois.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewChinois = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewLcn; its last index goes to y22 in Load.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewLcn = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Lcn field.
                sPath = Lcn
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewLcn.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewLcn = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewSport; its last index goes to y20 in Load.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewSport = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Sport field.
                sPath = Sport
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewSport.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewSport = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewPhysique; its last index goes to y15 in Load.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewPhysique = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Physique field.
                sPath = Physique
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewPhysique.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewPhysique = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewChimie; its last index goes to y14 in Load.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewChimie = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Chimie field.
                sPath = Chimie
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewChimie.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewChimie = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewPhilo; its last index goes to y16 in Load.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewPhilo = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Philo field.
                sPath = Philo
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewPhilo.View = View.Details
                ListViewPhilo.GridLines = True
                ListViewPhilo.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewPhilo.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewPhilo = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewLangue; its last index goes to y17 in Load.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewLangue = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Langue field.
                sPath = Langue
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewLangue.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                TextFileReader.Close()
            End If
            Fill_TreeViewLangue = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListViewLitterature; its last index goes to y18 in Load.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arLine As String()
        Dim listOfCodes As New ArrayList()
        Fill_TreeViewLitterature = False
        Try
            Dim ItmX As System.Windows.Forms.ListViewItem
            Dim TextFileReader As System.IO.StreamReader
            Dim FileText As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the Litterature field.
                sPath = Litterature
            End If
            sSeperator = "|"
            TextFileReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True

                Do
                    FileText = TextFileReader.ReadLine
                    If Not FileText Is Nothing Then
                        arLine = FileText.Split(CType(sSeperator, Char))
                        ItmX = New System.Windows.Forms.ListViewItem(arLine)
                        ListViewLitterature.Items.Add(ItmX)
                    End If
                Loop Until FileText Is Nothing
                ' As in the other Fill functions, the reader is closed only on this normal path.
                TextFileReader.Close()
            End If
            Fill_TreeViewLitterature = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Scans indices 0 to the last row and acts where q equals the menu's SelectedIndex, which
    ''' amounts to reading Items(SelectedIndex) directly. With no selection, SelectedIndex is -1, no
    ''' q matches and AxAcroPDF1 keeps its current document.
    ''' </summary>
    Private Sub MathsMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsMenu.SelectedIndexChanged

        ' Recomputed from the current count, so the bound always matches the list at the moment of
        ' the event.
        y = ListViewMaths.Items.Count - 1
        For q = 0 To y
            If MathsMenu.SelectedIndex = q Then
                ' For example, choosing the third entry gives SelectedIndex 2; at q = 2, src
                ' becomes the second field of row 2, the path read from the file.
                AxAcroPDF1.src = ListViewMaths.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' Same index lookup for PctMenu, loading the chosen row's second field into AxAcroPDF1.
    ''' </summary>
    Private Sub PctMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctMenu.SelectedIndexChanged

        ' Rewrites y2, the same bound Load set, from the current row count.
        y2 = ListViewPct.Items.Count - 1
        For q = 0 To y2
            If PctMenu.SelectedIndex = q Then
                AxAcroPDF1.src = ListViewPct.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' InfoMenu selection loads the matching ListViewInfo row's path into AxAcroPDF1; an index past
    ''' the list end matches nothing.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.SelectedIndexChanged

        y3 = ListViewInfo.Items.Count - 1
        For q = 0 To y3
            If InfoMenu.SelectedIndex = q Then
                AxAcroPDF1.src = ListViewInfo.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' SvtMenu selection loads the matching ListViewSvt row's path into AxAcroPDF1, the last
    ''' subject that uses that viewer.
    ''' </summary>
    Private Sub SvtMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvtMenu.SelectedIndexChanged

        y4 = ListViewSvt.Items.Count - 1
        For q = 0 To y4
            If SvtMenu.SelectedIndex = q Then
                AxAcroPDF1.src = ListViewSvt.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' First of the handlers that target AxAcroPDF2, so history documents replace whatever that
    ''' second viewer showed before.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoireMenu.SelectedIndexChanged

        y5 = ListViewHistoire.Items.Count - 1
        For q = 0 To y5
            If HistoireMenu.SelectedIndex = q Then
                ' Needs the selected row to have a second field; a one-field line in the file
                ' makes SubItems(1) throw here.
                AxAcroPDF2.src = ListViewHistoire.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' GeographieMenu entry k opens ListViewGeographie row k in AxAcroPDF2, relying on Load's copy
    ''' order.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeographieMenu.SelectedIndexChanged

        y6 = ListViewGeographie.Items.Count - 1
        For q = 0 To y6
            If GeographieMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewGeographie.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' EcmMenu selection loads the matching ListViewEcm path into AxAcroPDF2 and refreshes y7
    ''' first.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcmMenu.SelectedIndexChanged

        y7 = ListViewEcm.Items.Count - 1
        For q = 0 To y7
            If EcmMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewEcm.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' EspagnolMenu selection loads the matching ListViewEspagnol path into AxAcroPDF2; y8 is
    ''' refreshed first.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspagnolMenu.SelectedIndexChanged

        y8 = ListViewEspagnol.Items.Count - 1
        For q = 0 To y8
            If EspagnolMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewEspagnol.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' AllemandMenu selection loads the matching ListViewAllemand path into AxAcroPDF2; y9 is
    ''' refreshed first.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllemandMenu.SelectedIndexChanged

        y9 = ListViewAllemand.Items.Count - 1
        For q = 0 To y9
            If AllemandMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewAllemand.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' AnglaisMenu selection loads the matching ListViewAnglais path into AxAcroPDF2; y10 is
    ''' refreshed first.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglaisMenu.SelectedIndexChanged

        y10 = ListViewAnglais.Items.Count - 1
        For q = 0 To y10
            If AnglaisMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewAnglais.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' Wired to EtudeTexteMenu through the Handles clause; loads the matching ListViewEtudeTexte
    ''' path into AxAcroPDF2.
    ''' </summary>
    Private Sub EtudeTextenMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtudeTexteMenu.SelectedIndexChanged

        y11 = ListViewEtudeTexte.Items.Count - 1
        For q = 0 To y11
            If EtudeTexteMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewEtudeTexte.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' DicteeMenu selection loads the matching ListViewDictee path into AxAcroPDF2; y12 is
    ''' refreshed first.
    ''' </summary>
    Private Sub DicteeMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DicteeMenu.SelectedIndexChanged

        y12 = ListViewDictee.Items.Count - 1
        For q = 0 To y12
            If DicteeMenu.SelectedIndex = q Then
                AxAcroPDF2.src = ListViewDictee.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
    ''' <summary>
    ''' RedactionMenu selection loads the matching ListViewRedaction path into AxAcroPDF2; with no
    ''' selection nothing changes.
    ''' </summary>
    Private Sub RedactionMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedactionMenu.SelectedIndexChanged

        y13 = ListViewRedaction.Items.Count - 1
        For q = 0 To y13
            If RedactionMenu.SelectedIndex = q Then
                ' Only one q can equal SelectedIndex, so src is set at most once per event.
                AxAcroPDF2.src = ListViewRedaction.Items(q).SubItems(1).Text
            End If
        Next q

    End Sub
End Class
