''' <summary>
''' Reads 23 pipe-separated text files into ListView controls while the form loads. It then offers
''' the first field of each row in a per-subject menu, and on selection points a PDF viewer control
''' at that row's second field. The constructor builds fallback paths, Load calls one Fill_TreeView
''' function per file, and each function appends one ListViewItem per line to its own ListView.
''' Thirteen menus are filled only after every file has been read, so position i in a menu lines up
''' with row i of the same list, which the selection handlers rely on. The y fields carry each
''' list's last row index between Load and the handlers, and Load also plays a sound named in the
''' first list.
''' </summary>
Public Class PrepaBacA
    ''' <summary>
    ''' Leading part of every data path; both the constructor and Load put it in front of a tail
    ''' that itself starts with a backslash.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Fallback path read by Fill_TreeView only when that function receives an empty path; Load
    ''' passes a full path instead.
    ''' </summary>
    Dim textfile1 As String
    ''' <summary>
    ''' Maths down to Chimie each hold the fallback path for the Fill_TreeView function of the same
    ''' subject, read only when that function receives an empty string. Each file holds one row per
    ''' line with fields split on |: the first field is shown in a menu and the second is handed to
    ''' a PDF viewer.
    ''' </summary>
    Dim Maths As String
    Dim Pct As String
    Dim Info As String
    Dim Svt As String
    Dim EtudeTexte As String
    Dim Dictee As String
    Dim Redaction As String
    Dim Histoire As String
    Dim Geographie As String
    Dim Anglais As String
    Dim Allemand As String
    Dim Espagnol As String
    Dim Latin As String
    Dim Lcn As String
    Dim Ecm As String
    Dim Sport As String
    Dim Chinois As String
    Dim Langue As String
    Dim Philo As String
    Dim Litterature As String
    Dim Physique As String
    Dim Chimie As String
    ''' <summary>
    ''' Builds every fallback path from chemin and then creates the form's controls; the files
    ''' themselves are read later, in Load.
    ''' </summary>
    Sub New()


        ' Each path is chemin followed by a fixed tail. Nothing in this class assigns chemin, and
        ' & treats Nothing as no text, so the paths begin with \SYVEBEX and resolve from the root
        ' of the current drive.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
        Maths = chemin & "\SYVEBEX\BEPC\pe\be\maths\bepcmaths.txt"
        Pct = chemin & "\SYVEBEX\BEPC\pe\be\pct\bepcpct.txt"
        Info = chemin & "\SYVEBEX\BEPC\pe\be\info\bepcinfo.txt"
        Svt = chemin & "\SYVEBEX\BEPC\pe\be\svt\bepcsvt.txt"
        EtudeTexte = chemin & "\SYVEBEX\BEPC\pe\be\etudetexte\bepcetudetexte.txt"
        Dictee = chemin & "\SYVEBEX\BEPC\pe\be\dictee\bepcdictee.txt"
        Redaction = chemin & "\SYVEBEX\BEPC\pe\be\redaction\bepcredaction.txt"
        Histoire = chemin & "\SYVEBEX\BEPC\pe\be\histoire\bepchistoire.txt"
        Geographie = chemin & "\SYVEBEX\BEPC\pe\be\geographie\bepcgeographie.txt"
        Anglais = chemin & "\SYVEBEX\BEPC\pe\be\anglais\bepcanglais.txt"
        Allemand = chemin & "\SYVEBEX\BEPC\pe\be\allemand\bepcallemand.txt"
        Espagnol = chemin & "\SYVEBEX\BEPC\pe\be\espagnol\bepcespagnol.txt"
        Latin = chemin & "\SYVEBEX\BEPC\pe\be\latin\bepclatin.txt"
        Lcn = chemin & "\SYVEBEX\BEPC\pe\be\lcn\bepclcn.txt"
        Ecm = chemin & "\SYVEBEX\BEPC\pe\be\ecm\bepcecm.txt"
        Sport = chemin & "\SYVEBEX\BEPC\pe\be\sport\bepcsport.txt"
        Chinois = chemin & "\SYVEBEX\BEPC\pe\be\chinois\bepcchinois.txt"
        Langue = chemin & "\SYVEBEX\BEPC\pe\be\langue\bepclangue.txt"
        Philo = chemin & "\SYVEBEX\BEPC\pe\be\philo\bepcphilo.txt"
        Litterature = chemin & "\SYVEBEX\BEPC\pe\be\litterature\bepclitterature.txt"
        Physique = chemin & "\SYVEBEX\BEPC\pe\be\physique\bepcphysique.txt"
        Chimie = chemin & "\SYVEBEX\BEPC\pe\be\chimie\bepcchimie.txt"
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Index of the randomly picked row of ListView1, written in Load; inside the selection
    ''' handlers a local loop variable also named i hides this field.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' The order matters: each list must be filled before its count is taken and its menu is built
    ''' from it, and ListView1 must already hold at least ten rows when the sound is started. Load
    ''' ignores the Boolean each fill function returns, so a file that cannot be opened just leaves
    ''' its list with no rows.
    ''' </summary>
    Private Sub PrepaBacA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title bar shows the assembly name rather than a fixed caption.
        Me.Text = My.Application.Info.AssemblyName
        ' Each path here is rebuilt from chemin with the same tail the constructor stored in the
        ' matching field, not read from that field, so the two copies are independent of each
        ' other.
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

        ' Seeds Rnd from the system timer so the row picked below can differ between runs.
        Randomize()
        ' Stops playback in the media player reached through InterfaceGenerale before this form
        ' starts its own sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' Starts from the row count of the sound list, so the scaling on the next line covers
        ' every row.
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1) and Int floors the product, so i lands between 0 and Count
        ' - 1; with 12 rows and Rnd = 0.5, 12 * 0.5 = 6 picks row 6.
        i = (Int(i * Rnd()))
        ' Needs at least one row in ListView1, because an empty list gives i = 0 and there is no
        ' row 0 to fetch.
        item1 = ListView1.Items.Item(i)
        ' The file played is the first field (SubItems(0), the same as the item text) of the fixed
        ' tenth row, index 9, independent of i; wrapping it in empty strings leaves the text
        ' unchanged.
        Dim Lecture As New System.Media.SoundPlayer("" & ListView1.Items.Item(9).SubItems(0).Text & "")
        ' SoundPlayer.Play loads and plays the file on another thread, so Load carries on without
        ' waiting for the sound to finish.
        Lecture.Play()

        ' Hides the toolbar of the first PDF viewer only; AxAcroPDF2 keeps its settings.
        AxAcroPDF1.setShowToolbar(False)

        ' Each y gets Count - 1, the last valid row index, so the loops below run 0 To y; 5 rows
        ' give y = 4 and indexes 0 to 4, while an empty list gives -1 and its loop runs zero
        ' times.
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

        ' The same last-index rule applied to the nine remaining lists; Load builds no menu from
        ' any of them.
        y14 = ListViewChimie.Items.Count - 1
        y15 = ListViewPhysique.Items.Count - 1
        y16 = ListViewPhilo.Items.Count - 1
        y17 = ListViewLangue.Items.Count - 1
        y18 = ListViewLitterature.Items.Count - 1
        y19 = ListViewChinois.Items.Count - 1
        y20 = ListViewSport.Items.Count - 1
        y21 = ListViewLatin.Items.Count - 1
        y22 = ListViewLcn.Items.Count - 1


        ' Copies only the first field of each row, in row order, so MathsMenu.SelectedIndex later
        ' names the matching row of ListViewMaths. Entries are added, never cleared, so running
        ' this loop twice would list each entry twice.
        For j As Integer = 0 To y Step 1
            MathsMenu.Items.Add("" & ListViewMaths.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y2 Step 1
            PctMenu.Items.Add("" & ListViewPct.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y3 Step 1
            InfoMenu.Items.Add("" & ListViewInfo.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y4 Step 1
            SvtMenu.Items.Add("" & ListViewSvt.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y5 Step 1
            HistoireMenu.Items.Add("" & ListViewHistoire.Items.Item(j).Text & "")
        Next

        ' Geographie through Anglais feed menus whose handlers show documents in AxAcroPDF2, while
        ' the four lists above feed AxAcroPDF1.
        For j As Integer = 0 To y6 Step 1
            GeographieMenu.Items.Add("" & ListViewGeographie.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y7 Step 1
            EcmMenu.Items.Add("" & ListViewEcm.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y8 Step 1
            EspagnolMenu.Items.Add("" & ListViewEspagnol.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y9 Step 1
            AllemandMenu.Items.Add("" & ListViewAllemand.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y10 Step 1
            AnglaisMenu.Items.Add("" & ListViewAnglais.Items.Item(j).Text & "")
        Next

        ' EtudeTexte, Dictee and Redaction are filled the same way, and their handlers also target
        ' AxAcroPDF2.
        For j As Integer = 0 To y11 Step 1
            EtudeTexteMenu.Items.Add("" & ListViewEtudeTexte.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y12 Step 1
            DicteeMenu.Items.Add("" & ListViewDictee.Items.Item(j).Text & "")
        Next
        For j As Integer = 0 To y13 Step 1
            RedactionMenu.Items.Add("" & ListViewRedaction.Items.Item(j).Text & "")
        Next

    End Sub
    ''' <summary>
    ''' Common pattern of every Fill_TreeView function: open the file, then turn each line into one
    ''' ListViewItem appended to one fixed ListView. The result is True only when no exception
    ''' occurred. The default arguments apply only when a caller omits them, and Load supplies both.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            ' An empty path, or Nothing since Len(Nothing) is 0, falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten here, so every call splits on | whatever the
            ' caller passed.
            sSeperator = "|"

            ' Opening the reader before the existence test means a missing file or folder throws
            ' here. The Catch then swallows the error, and the function returns False without
            ' adding anything to ListView1.
            oSR = New System.IO.StreamReader(sPath)

            ' Reached only after the reader has opened the file, so a missing file never gets as
            ' far as this test.
            If System.IO.File.Exists(sPath) Then


                ' Switches to the details layout with grid lines and whole-row selection; no
                ' columns are created here.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' The test comes after each read: ReadLine returns Nothing at end of file, which
                ' ends the loop. An empty line comes back as an empty string and still produces a
                ' row whose text is empty.
                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        ' Gives one field per |, so "Sujet 1|sujet1.pdf" splits into "Sujet 1" and
                        ' "sujet1.pdf", and a line without | gives a one-element array. Fields are
                        ' not trimmed, so spaces around | stay in the text.
                        arrResult = sText.Split(sSeperator)

                        ' The first array element becomes the item text (also SubItems(0)); later
                        ' elements become SubItems(1) onward, which is where the handlers look for
                        ' the document path.
                        tNode = New ListViewItem(arrResult)
                        ListView1.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                ' Rows added before an exception inside the loop stay in the list, and the
                ' function then returns False.
                oSR.Close()
            End If

            ' True means the whole file was read without an exception, not that any rows were
            ' added: an empty file yields True and no rows.
            bReturnValue = True

        Catch exp As Exception

        End Try

        ' Every exception is caught without a message, so False is the only sign of failure, and
        ' Load does not look at it.
        Return bReturnValue

    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but the target is ListViewMaths and the fallback is the
    ''' Maths field. Its default path argument is shared with the other subject functions and is
    ''' used only when a caller omits the argument.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            ' Load's calls never take this branch, because each passes a non-empty literal path.
            If Len(sPath) = 0 Then sPath = Maths

            sSeperator = "|"

            ' A missing file throws here just as in Fill_TreeView, leaving ListViewMaths as it
            ' was.
            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewMaths.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewPct, whose rows later become PctMenu entries shown through AxAcroPDF1; rows
    ''' are appended to whatever the list already holds.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Pct

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewPct.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewSvt with one item per line of the Svt file; SvtMenu is built from these rows,
    ''' and its selections go to AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Svt

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewSvt.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewInfo, the source of InfoMenu entries and of the paths loaded into AxAcroPDF1
    ''' when one is chosen.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Info

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewInfo.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewHistoire, whose second fields are the paths HistoireMenu sends to AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Histoire

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewHistoire.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewGeographie; Load reads its count into y6 and copies the first fields into
    ''' GeographieMenu.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Geographie

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewGeographie.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewEcm, the list behind EcmMenu; the last row index goes into y7.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Ecm

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewEcm.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewEtudeTexte, which backs EtudeTexteMenu and sets y11 in Load.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = EtudeTexte

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewEtudeTexte.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewRedaction, the source of RedactionMenu entries and of y13.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Redaction

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewRedaction.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewDictee, which backs DicteeMenu; Load keeps its last index in y12.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Dictee

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewDictee.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewAnglais, read into AnglaisMenu, with y10 as the last row index.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Anglais

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewAnglais.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewAllemand, which backs AllemandMenu and sets y9.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Allemand

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewAllemand.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewEspagnol, which backs EspagnolMenu and sets y8.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Espagnol

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewEspagnol.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewLatin; Load stores its last index in y21 but builds no menu from it.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Latin

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewLatin.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewChinois; its last index goes into y19, and no menu is built from it in Load.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Chinois

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewChinois.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewLcn; Load records its last index in y22 and nothing more.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Lcn

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewLcn.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewSport, whose last index becomes y20 in Load.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Sport

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewSport.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewPhysique, whose last index becomes y15 in Load.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Physique

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewPhysique.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewChimie, whose last index becomes y14 in Load.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Chimie

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewChimie.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewPhilo, whose last index becomes y16 in Load.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Philo

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewPhilo.View = View.Details
                ListViewPhilo.GridLines = True
                ListViewPhilo.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewPhilo.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewLangue, whose last index becomes y17 in Load.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Langue

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewLangue.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function
    ''' <summary>
    ''' Fills ListViewLitterature, the last of the 23 files Load reads; its last index becomes y18.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrResult() As String
        Dim arrData As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim tNode As ListViewItem
        Dim oSR As System.IO.StreamReader
        Dim sText As String


        Try
            sText = ""


            If Len(sPath) = 0 Then sPath = Litterature

            sSeperator = "|"

            oSR = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True

                Do
                    sText = oSR.ReadLine()
                    If Not sText Is Nothing Then

                        arrResult = sText.Split(sSeperator)

                        tNode = New ListViewItem(arrResult)
                        ListViewLitterature.Items.Add(tNode)
                    End If

                Loop While Not sText Is Nothing

                oSR.Close()
            End If

            bReturnValue = True

        Catch exp As Exception

        End Try

        Return bReturnValue

    End Function



    ''' <summary>
    ''' Scans rows 0 to y and loads the second field of the row whose index equals
    ''' MathsMenu.SelectedIndex into AxAcroPDF1. This gives the same row as direct indexing because
    ''' the menu entries were added in row order. A SelectedIndex of -1 matches no row and leaves
    ''' the viewer unchanged.
    ''' </summary>
    Private Sub MathsMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsMenu.SelectedIndexChanged
        y = ListViewMaths.Items.Count - 1
        ' y is recomputed from the current row count first, so the loop bound follows the list as
        ' it is now rather than as it was in Load.
        For i As Integer = 0 To y Step 1
            If MathsMenu.SelectedIndex = i Then
                ' Selecting the third entry gives SelectedIndex 2 and loads SubItems(1) of row 2.
                ' A row with only one field has no SubItems(1), so every row needs at least two
                ' fields.
                AxAcroPDF1.src = ListViewMaths.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same scan as the Maths handler, over ListViewPct with y2, sending the chosen row's second
    ''' field to AxAcroPDF1.
    ''' </summary>
    Private Sub PctMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctMenu.SelectedIndexChanged
        y2 = ListViewPct.Items.Count - 1
        For i As Integer = 0 To y2 Step 1
            If PctMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewPct.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same scan over ListViewInfo with y3; the chosen document also goes to AxAcroPDF1.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.SelectedIndexChanged
        y3 = ListViewInfo.Items.Count - 1
        For i As Integer = 0 To y3 Step 1
            If InfoMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewInfo.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same scan over ListViewSvt with y4; this is the last of the four handlers that write to
    ''' AxAcroPDF1.
    ''' </summary>
    Private Sub SvtMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvtMenu.SelectedIndexChanged
        y4 = ListViewSvt.Items.Count - 1
        For i As Integer = 0 To y4 Step 1
            If SvtMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewSvt.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same scan over ListViewHistoire with y5, but the document goes to the second viewer.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoireMenu.SelectedIndexChanged
        y5 = ListViewHistoire.Items.Count - 1
        For i As Integer = 0 To y5 Step 1
            If HistoireMenu.SelectedIndex = i Then
                ' From here on the handlers write to AxAcroPDF2, so selections in these menus
                ' never replace the document shown in AxAcroPDF1.
                AxAcroPDF2.src = ListViewHistoire.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub


    ''' <summary>
    ''' Geographie version: bound y6, target AxAcroPDF2, second field of the selected row.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeographieMenu.SelectedIndexChanged
        y6 = ListViewGeographie.Items.Count - 1
        For i As Integer = 0 To y6 Step 1
            If GeographieMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewGeographie.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Ecm version: bound y7, target AxAcroPDF2.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcmMenu.SelectedIndexChanged
        y7 = ListViewEcm.Items.Count - 1
        For i As Integer = 0 To y7 Step 1
            If EcmMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEcm.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Espagnol version: bound y8, target AxAcroPDF2.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspagnolMenu.SelectedIndexChanged
        y8 = ListViewEspagnol.Items.Count - 1
        For i As Integer = 0 To y8 Step 1
            If EspagnolMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEspagnol.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Allemand version: bound y9, target AxAcroPDF2.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllemandMenu.SelectedIndexChanged
        y9 = ListViewAllemand.Items.Count - 1
        For i As Integer = 0 To y9 Step 1
            If AllemandMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAllemand.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' Anglais version: bound y10, target AxAcroPDF2.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglaisMenu.SelectedIndexChanged
        y10 = ListViewAnglais.Items.Count - 1
        For i As Integer = 0 To y10 Step 1
            If AnglaisMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAnglais.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' Wired to EtudeTexteMenu by its Handles clause, not by the method name; bound y11, target
    ''' AxAcroPDF2.
    ''' </summary>
    Private Sub EtudeTextenMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtudeTexteMenu.SelectedIndexChanged
        y11 = ListViewEtudeTexte.Items.Count - 1
        For i As Integer = 0 To y11 Step 1
            If EtudeTexteMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEtudeTexte.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Dictee version: bound y12, target AxAcroPDF2.
    ''' </summary>
    Private Sub DicteeMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DicteeMenu.SelectedIndexChanged
        y12 = ListViewDictee.Items.Count - 1
        For i As Integer = 0 To y12 Step 1
            If DicteeMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewDictee.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Redaction version: bound y13, target AxAcroPDF2.
    ''' </summary>
    Private Sub RedactionMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedactionMenu.SelectedIndexChanged
        y13 = ListViewRedaction.Items.Count - 1
        For i As Integer = 0 To y13 Step 1
            If RedactionMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewRedaction.Items.Item(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' y through y13 hold the last row index of the 13 lists that have menus, and y14 to y22 that
    ''' of the other nine. Each is Count - 1, so an empty list gives -1.
    ''' </summary>
    Dim y As Integer
    Dim y2 As Integer
    Dim y3 As Integer
    Dim y4 As Integer
    Dim y5 As Integer
    Dim y6 As Integer
    Dim y7 As Integer
    Dim y8 As Integer
    Dim y9 As Integer
    Dim y10 As Integer
    Dim y11 As Integer
    Dim y12 As Integer
    Dim y13 As Integer
    Dim y14 As Integer
    Dim y15 As Integer
    Dim y16 As Integer
    Dim y17 As Integer
    Dim y18 As Integer
    Dim y19 As Integer
    Dim y20 As Integer
    Dim y21 As Integer
    Dim y22 As Integer
    Dim y23 As Integer

    ''' <summary>
    ''' Row of ListView1 chosen at random in Load, taken from index i.
    ''' </summary>
    Dim item1 As ListViewItem
End Class
