' Loads pipe-delimited index files into ListView controls, one sound list and twenty-two subject
' lists, splitting each line on '|' into columns, then lets the user open a subject's PDF by
' picking an entry in a menu. On Load the form fills every ListView and stops the media player on
' InterfaceGenerale. It then plays a sound taken from the sound list and copies column 0 of
' fourteen subject lists into matching menu controls. Each menu's selection handler maps the
' selected index back to the same row of its ListView and sends that row's column 1 to one of two
' Acrobat PDF viewer controls. Menu entry k stands for ListView row k as long as the menus start
' empty, so the Fill calls must finish before the menu loops run.
Imports System.Windows.Forms
Imports AxAcroPDFLib
Imports AxWMPLib
Imports WMPLib

Public Class PrepaProbaS
    ''' <summary>
    ''' Folder prefix for every data file. The field initializers below and the calls in Load both
    ''' put it in front of a path that begins with \SYVEBEX.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Fallback paths, one per Fill function, used only when that function receives an empty sPath.
    ''' Field initializers run when the form object is created, before Load, so each string keeps
    ''' chemin as it was at that moment. Assigning chemin later changes the paths built in Load but
    ''' not these.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
    Dim Maths As String = chemin & "\SYVEBEX\PROBAS\pe\be\maths\bepcmaths.txt"
    Dim Pct As String = chemin & "\SYVEBEX\PROBAS\pe\be\pct\bepcpct.txt"
    Dim Info As String = chemin & "\SYVEBEX\PROBAS\pe\be\info\bepcinfo.txt"
    Dim Svt As String = chemin & "\SYVEBEX\PROBAS\pe\be\svt\bepcsvt.txt"
    Dim EtudeTexte As String = chemin & "\SYVEBEX\PROBAS\pe\be\etudetexte\bepcetudetexte.txt"
    Dim Dictee As String = chemin & "\SYVEBEX\PROBAS\pe\be\dictee\bepcdictee.txt"
    Dim Redaction As String = chemin & "\SYVEBEX\PROBAS\pe\be\redaction\bepcredaction.txt"
    Dim Histoire As String = chemin & "\SYVEBEX\PROBAS\pe\be\histoire\bepchistoire.txt"
    Dim Geographie As String = chemin & "\SYVEBEX\PROBAS\pe\be\geographie\bepcgeographie.txt"
    Dim Anglais As String = chemin & "\SYVEBEX\PROBAS\pe\be\anglais\bepcanglais.txt"
    Dim Allemand As String = chemin & "\SYVEBEX\PROBAS\pe\be\allemand\bepcallemand.txt"
    Dim Espagnol As String = chemin & "\SYVEBEX\PROBAS\pe\be\espagnol\bepcespagnol.txt"
    Dim Latin As String = chemin & "\SYVEBEX\PROBAS\pe\be\latin\bepclatin.txt"
    Dim Lcn As String = chemin & "\SYVEBEX\PROBAS\pe\be\lcn\bepclcn.txt"
    Dim Ecm As String = chemin & "\SYVEBEX\PROBAS\pe\be\ecm\bepcecm.txt"
    Dim Sport As String = chemin & "\SYVEBEX\PROBAS\pe\be\sport\bepcsport.txt"
    Dim Chinois As String = chemin & "\SYVEBEX\PROBAS\pe\be\chinois\bepcchinois.txt"
    Dim Langue As String = chemin & "\SYVEBEX\PROBAS\pe\be\langue\bepclangue.txt"
    Dim Philo As String = chemin & "\SYVEBEX\PROBAS\pe\be\philo\bepcphilo.txt"
    Dim Litterature As String = chemin & "\SYVEBEX\PROBAS\pe\be\litterature\bepclitterature.txt"
    Dim Physique As String = chemin & "\SYVEBEX\PROBAS\pe\be\physique\bepcphysique.txt"
    Dim Chimie As String = chemin & "\SYVEBEX\PROBAS\pe\be\chimie\bepcchimie.txt"

    ''' <summary>
    ''' Loop counter shared by Load and every menu handler. Load also uses it briefly for the random
    ''' row, and after a For loop it holds one past the last index.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' y through y14 each hold Count - 1 of one subject ListView, used as the upper bound of a For
    ''' loop. Load and the matching handler recompute it just before their loop, so rows added in
    ''' between are still covered.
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
    ''' Row of ListView1 drawn at random in Load.
    ''' </summary>
    Dim item1 As ListViewItem

    ''' <summary>
    ''' The order of steps matters here. All Fill calls run before the menu loops, because the menus
    ''' are built from ListView rows and the selection handlers find those rows by menu position.
    ''' </summary>
    Private Sub PrepaProbaS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window caption becomes the assembly name taken from the application info.
        Me.Text = My.Application.Info.AssemblyName


        ' Each call passes an explicit path, so the Optional default in each Fill signature is not
        ' used from here. Call discards the Boolean result, so a missing file leaves that ListView
        ' empty without any message.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\FichierSon.txt", "|")
        Call Fill_TreeViewMaths(chemin & "\SYVEBEX\PROBAS\pe\be\maths\bepcmaths.txt", "|")
        Call Fill_TreeViewPct(chemin & "\SYVEBEX\PROBAS\pe\be\pct\bepcpct.txt", "|")
        Call Fill_TreeViewSvt(chemin & "\SYVEBEX\PROBAS\pe\be\svt\bepcsvt.txt", "|")
        Call Fill_TreeViewInfo(chemin & "\SYVEBEX\PROBAS\pe\be\info\bepcinfo.txt", "|")
        Call Fill_TreeViewAnglais(chemin & "\SYVEBEX\PROBAS\pe\be\anglais\bepcanglais.txt", "|")
        Call Fill_TreeViewEtudeTexte(chemin & "\SYVEBEX\PROBAS\pe\be\etudetexte\bepcetudetexte.txt", "|")
        Call Fill_TreeViewDictee(chemin & "\SYVEBEX\PROBAS\pe\be\dictee\bepcdictee.txt", "|")
        Call Fill_TreeViewRedaction(chemin & "\SYVEBEX\PROBAS\pe\be\redaction\bepcredaction.txt", "|")
        Call Fill_TreeViewHistoire(chemin & "\SYVEBEX\PROBAS\pe\be\histoire\bepchistoire.txt", "|")
        Call Fill_TreeViewEcm(chemin & "\SYVEBEX\PROBAS\pe\be\ecm\bepcecm.txt", "|")
        Call Fill_TreeViewGeographie(chemin & "\SYVEBEX\PROBAS\pe\be\geographie\bepcgeographie.txt", "|")
        Call Fill_TreeViewLcn(chemin & "\SYVEBEX\PROBAS\pe\be\lcn\bepclcn.txt", "|")
        Call Fill_TreeViewAllemand(chemin & "\SYVEBEX\PROBAS\pe\be\allemand\bepcallemand.txt", "|")
        Call Fill_TreeViewEspagnol(chemin & "\SYVEBEX\PROBAS\pe\be\espagnol\bepcespagnol.txt", "|")
        Call Fill_TreeViewSport(chemin & "\SYVEBEX\PROBAS\pe\be\sport\bepcsport.txt", "|")
        Call Fill_TreeViewChinois(chemin & "\SYVEBEX\PROBAS\pe\be\chinois\bepcchinois.txt", "|")
        Call Fill_TreeViewLatin(chemin & "\SYVEBEX\PROBAS\pe\be\latin\bepclatin.txt", "|")
        Call Fill_TreeViewPhilo(chemin & "\SYVEBEX\PROBAS\pe\be\philo\bepcphilo.txt", "|")
        Call Fill_TreeViewPhysique(chemin & "\SYVEBEX\PROBAS\pe\be\physique\bepcphysique.txt", "|")
        Call Fill_TreeViewChimie(chemin & "\SYVEBEX\PROBAS\pe\be\chimie\bepcchimie.txt", "|")
        Call Fill_TreeViewLangue(chemin & "\SYVEBEX\PROBAS\pe\be\langue\bepclangue.txt", "|")
        Call Fill_TreeViewLitterature(chemin & "\SYVEBEX\PROBAS\pe\be\litterature\bepclitterature.txt", "|")

        ' Randomize seeds Rnd from the system timer, so the row drawn below differs from one run
        ' to the next.
        Randomize()
        ' Stops playback on the AxWindowsMediaPlayer1 control of the InterfaceGenerale form before
        ' this form starts its own sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()

        ' Rnd returns a value in [0, 1), so Int(count * Rnd) falls in 0..count-1. With 12 rows and
        ' Rnd = 0.5, i = Int(6.0) = 6. With an empty ListView1, i is 0 and the indexer on the next
        ' line throws, with no handler in Load around it.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)

        ' The sound path is column 0 of row index 9, the tenth line of FichierSon.txt, whatever
        ' row was drawn above. The file needs at least ten lines or this indexer throws.
        ' SoundPlayer expects a wave file.
        Dim a As New Media.SoundPlayer("" & ListView1.Items(9).SubItems(0).Text & "")

        ' Play loads and plays the sound on another thread, so Load goes on without waiting for it
        ' to finish.
        a.Play()

        ' Hides the toolbar on AxAcroPDF1 only; AxAcroPDF2 keeps its own setting.
        AxAcroPDF1.setShowToolbar(False)

        ' Last index of each list that feeds a menu. An empty list gives -1, and For i = 0 To -1
        ' runs zero times, leaving that menu empty.
        y = ListViewMaths.Items.Count - 1
        y2 = ListViewPhysique.Items.Count - 1
        y3 = ListViewInfo.Items.Count - 1
        y4 = ListViewSvt.Items.Count - 1
        y5 = ListViewHistoire.Items.Count - 1
        y6 = ListViewGeographie.Items.Count - 1
        y7 = ListViewEcm.Items.Count - 1
        y8 = ListViewEspagnol.Items.Count - 1
        y9 = ListViewAllemand.Items.Count - 1
        y10 = ListViewAnglais.Items.Count - 1
        y11 = ListViewLangue.Items.Count - 1
        y12 = ListViewChimie.Items.Count - 1
        y13 = ListViewPhilo.Items.Count - 1
        y14 = ListViewLitterature.Items.Count - 1

        ' Copies column 0 of each row into the menu in row order, so menu index k matches ListView
        ' row k; the selection handlers rely on this match to find the PDF path. Only these
        ' fourteen lists feed menus in this method.
        For i = 0 To y
            MathsMenu.Items.Add("" & ListViewMaths.Items.Item(i).Text & "")
        Next
        ' PhysiqueMenu is built from ListViewPhysique, the same list its handler reads back, not
        ' from ListViewPct.
        For i = 0 To y2
            PhysiqueMenu.Items.Add("" & ListViewPhysique.Items.Item(i).Text & "")
        Next
        For i = 0 To y3
            InfoMenu.Items.Add("" & ListViewInfo.Items.Item(i).Text & "")
        Next
        For i = 0 To y4
            SvtMenu.Items.Add("" & ListViewSvt.Items.Item(i).Text & "")
        Next
        For i = 0 To y5
            HistoireMenu.Items.Add("" & ListViewHistoire.Items.Item(i).Text & "")
        Next
        For i = 0 To y6
            GeographieMenu.Items.Add("" & ListViewGeographie.Items.Item(i).Text & "")
        Next
        For i = 0 To y7
            EcmMenu.Items.Add("" & ListViewEcm.Items.Item(i).Text & "")
        Next
        For i = 0 To y8
            EspagnolMenu.Items.Add("" & ListViewEspagnol.Items.Item(i).Text & "")
        Next
        For i = 0 To y9
            AllemandMenu.Items.Add("" & ListViewAllemand.Items.Item(i).Text & "")
        Next
        For i = 0 To y10
            AnglaisMenu.Items.Add("" & ListViewAnglais.Items.Item(i).Text & "")
        Next
        ' LangueMenu gets one entry per line of bepclangue.txt, in file order.
        For i = 0 To y11
            LangueMenu.Items.Add("" & ListViewLangue.Items.Item(i).Text & "")
        Next
        For i = 0 To y12
            ChimieMenu.Items.Add("" & ListViewChimie.Items.Item(i).Text & "")
        Next
        For i = 0 To y13
            PhiloMenu.Items.Add("" & ListViewPhilo.Items.Item(i).Text & "")
        Next
        ' Last menu built; after this loop i holds y14 + 1, and no later step in Load reads it.
        For i = 0 To y14
            LitteratureMenu.Items.Add("" & ListViewLitterature.Items.Item(i).Text & "")
        Next

    End Sub

    ''' <summary>
    ''' Reads one delimited text file into ListView1, one ListViewItem per line, and returns True
    ''' unless an exception was raised. The Optional default is a relative path, so it would resolve
    ''' against the process working directory if a caller left sPath out.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            ' An empty path falls back to textfile1. A Nothing path also has Len 0 and takes the
            ' same fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator the caller passed is overwritten, so the split is always on '|'. CChar
            ' below takes the first character of this string.
            sSeperator = "|"

            ' The reader is opened before the existence check. For a missing file the constructor
            ' throws FileNotFoundException and control jumps to the empty Catch, so bResult stays
            ' False and ListView1 gets no rows. When the constructor succeeds, the file exists and
            ' the If is entered.
            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ' Details view with grid lines shows each split field as its own column, and full
                ' row select highlights the whole row on click.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Do ... Loop While tests after the body. The final ReadLine that returns Nothing
                ' at end of file is therefore read once, skipped by the If, and then ends the
                ' loop. An empty file makes the first read Nothing and adds no row.
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        ' Example: the line "a.wav|x" splits into {"a.wav", "x"}, giving an item
                        ' whose Text is "a.wav" and whose SubItems(1) is "x". A line with no '|'
                        ' yields a one-element array and so has no SubItems(1). A blank line
                        ' yields {""} and still adds an empty row.
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ' Rows are appended without clearing the list first, so a second call
                        ' would add the file's rows again.
                        ListView1.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            ' Set after the If, so True means no exception was raised, not that any row was added.
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same reading scheme as Fill_TreeView, feeding ListViewMaths. Load turns column 0 of its rows
    ''' into MathsMenu entries, and column 1 is the path MathsMenu_SelectedIndexChanged hands to
    ''' AxAcroPDF1. The Optional default path differs from the one Load passes.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            ' An empty path falls back to the Maths field, built from chemin when the form was
            ' created.
            If Len(sPath) = 0 Then sPath = Maths
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        ' Only the first column ends up in MathsMenu; the second must hold the PDF
                        ' path, or selecting that entry fails in the handler.
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewMaths.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewPct with the same one-line-per-row, '|'-split scheme, falling back to Pct on
    ''' an empty path. Load builds no menu from this list; PhysiqueMenu is fed by ListViewPhysique.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Pct
            ' Passing ';' as sSeperator would still split on '|', because this reset comes before
            ' the split.
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewPct.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewSvt, whose column 0 becomes the SvtMenu entries and whose column 1 is the path
    ''' SvtMenu_SelectedIndexChanged loads into AxAcroPDF1. A missing file returns False and leaves
    ''' SvtMenu empty.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Svt
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewSvt.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewInfo for InfoMenu; a selection there loads column 1 into AxAcroPDF1. An empty
    ''' sPath falls back to the Info field.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Info
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewInfo.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewHistoire for HistoireMenu, whose handler sends column 1 to AxAcroPDF2 instead
    ''' of AxAcroPDF1. Rows keep file order, which is the order the menu shows.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Histoire
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewHistoire.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewGeographie for GeographieMenu; the selected row's column 1 goes to AxAcroPDF2.
    ''' A file of 5 lines gives rows 0..4 and menu indexes 0..4.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Geographie
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewGeographie.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewEcm for EcmMenu, whose handler loads the chosen row's column 1 into
    ''' AxAcroPDF2. An empty sPath falls back to the Ecm field.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Ecm
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewEcm.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewEtudeTexte with the '|'-split rows. Load builds no menu from this list, so its
    ''' rows are reachable only through the ListView itself.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = EtudeTexte
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewEtudeTexte.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewRedaction by the same scheme, falling back to Redaction on an empty path. No
    ''' menu in this form is built from it.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Redaction
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewRedaction.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewDictee line by line. As with the other lists, the reader opens before the
    ''' existence check, so a missing file ends in the Catch and returns False.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Dictee
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewDictee.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewAnglais for AnglaisMenu, whose handler sends column 1 of the selected row to
    ''' AxAcroPDF2. An empty sPath falls back to the Anglais field.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Anglais
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewAnglais.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewAllemand for AllemandMenu, whose handler sends the chosen row's column 1 to
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Allemand
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewAllemand.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewEspagnol for EspagnolMenu, whose handler sends column 1 of the selected row to
    ''' AxAcroPDF2. A blank line in the file still becomes a row and an empty menu entry.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Espagnol
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewEspagnol.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewLatin by the shared scheme. Load builds no menu from it, and an empty sPath
    ''' falls back to the Latin field.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Latin
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewLatin.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Fills ListViewChinois by the same scheme. Load reads no menu from this list.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Chinois
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewChinois.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewLcn line by line, falling back to Lcn on an empty path. No menu in this form
    ''' is built from it.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Lcn
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewLcn.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewSport by the same scheme. Its rows do not reach any menu in Load.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Sport
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewSport.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewPhysique, which feeds PhysiqueMenu. That menu's handler,
    ''' PctMenu_SelectedIndexChanged, loads column 1 of the selected row into AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Physique
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewPhysique.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Fills ListViewChimie for ChimieMenu. Unlike the other language and humanities lists, its
    ''' selections load into AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Chimie
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewChimie.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills the Philo list for PhiloMenu, whose handler sends column 1 to AxAcroPDF2. An empty
    ''' sPath falls back to the Philo field.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Philo
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ' Visual Basic identifiers are case-insensitive, so ListViewphilo is the same
                ' control that Load and PhiloMenu_SelectedIndexChanged call ListViewPhilo.
                ListViewphilo.View = View.Details
                ListViewphilo.GridLines = True
                ListViewphilo.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewphilo.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewLangue for LangueMenu, whose handler loads the selected row's column 1 into
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                       Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Langue
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewLangue.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Fills ListViewLitterature, the last list Load reads and the last menu it builds. Selections
    ''' load into AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", _
                                     Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim iPacket() As String
        Dim aChilds As New ArrayList
        Dim sTree As String
        Dim tMainNode As TreeNode
        Dim bResult As Boolean = False
        Dim tNewItem As ListViewItem
        Dim streamReader As IO.StreamReader
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = Litterature
            sSeperator = "|"

            streamReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine

                    If Not sLine Is Nothing Then
                        iPacket = sLine.Split(CChar(sSeperator))
                        tNewItem = New ListViewItem(iPacket)

                        ListViewLitterature.Items.Add(tNewItem)
                    End If

                Loop While Not sLine Is Nothing
                streamReader.Close()

            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Scans every row index and, when it equals the selected index, loads column 1 of that row
    ''' into AxAcroPDF1, so the result is the same as indexing the row directly. Picking the third
    ''' entry gives SelectedIndex 2, and row 2's path is loaded. A SelectedIndex of -1 (no
    ''' selection) matches no i, so the viewer keeps its current document. A row from a line with no
    ''' '|' has no SubItems(1), and selecting it throws.
    ''' </summary>
    Private Sub MathsMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MathsMenu.SelectedIndexChanged
        y = ListViewMaths.Items.Count - 1
        For i = 0 To y
            If MathsMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewMaths.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Wired by Handles to PhysiqueMenu and reads ListViewPhysique, which is the list Load used to
    ''' build PhysiqueMenu. The PDF goes to AxAcroPDF1.
    ''' </summary>
    Private Sub PctMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PhysiqueMenu.SelectedIndexChanged
        y2 = ListViewPhysique.Items.Count - 1
        For i = 0 To y2
            If PhysiqueMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewPhysique.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Matches the selected InfoMenu index to the same row of ListViewInfo and loads that row's
    ''' column 1 into AxAcroPDF1.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InfoMenu.SelectedIndexChanged
        y3 = ListViewInfo.Items.Count - 1
        For i = 0 To y3
            If InfoMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewInfo.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' SvtMenu entry k maps to ListViewSvt row k, whose column 1 is loaded into AxAcroPDF1.
    ''' </summary>
    Private Sub SvtMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SvtMenu.SelectedIndexChanged
        y4 = ListViewSvt.Items.Count - 1
        For i = 0 To y4
            If SvtMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewSvt.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' From here on, every handler except ChimieMenu's loads into AxAcroPDF2. A document chosen
    ''' here does not replace one loaded from the Maths, Physique, Info, Svt or Chimie menus.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HistoireMenu.SelectedIndexChanged
        y5 = ListViewHistoire.Items.Count - 1
        For i = 0 To y5
            If HistoireMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewHistoire.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' GeographieMenu entry k loads column 1 of ListViewGeographie row k into AxAcroPDF2. With no
    ''' selection nothing changes.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GeographieMenu.SelectedIndexChanged
        y6 = ListViewGeographie.Items.Count - 1
        For i = 0 To y6
            If GeographieMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewGeographie.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Recomputes the bound from the current EcmMenu source list, then loads the matching row's
    ''' column 1 into AxAcroPDF2.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EcmMenu.SelectedIndexChanged
        y7 = ListViewEcm.Items.Count - 1
        For i = 0 To y7
            If EcmMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEcm.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Selecting EspagnolMenu entry 0 loads column 1 of the first line of bepcespagnol.txt into
    ''' AxAcroPDF2.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EspagnolMenu.SelectedIndexChanged
        y8 = ListViewEspagnol.Items.Count - 1
        For i = 0 To y8
            If EspagnolMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEspagnol.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' AllemandMenu index k maps to ListViewAllemand row k, and its column 1 goes to AxAcroPDF2.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AllemandMenu.SelectedIndexChanged
        y9 = ListViewAllemand.Items.Count - 1
        For i = 0 To y9
            If AllemandMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAllemand.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' AnglaisMenu index k maps to ListViewAnglais row k, and its column 1 is loaded into
    ''' AxAcroPDF2.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AnglaisMenu.SelectedIndexChanged
        y10 = ListViewAnglais.Items.Count - 1
        For i = 0 To y10
            If AnglaisMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAnglais.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' LangueMenu index k maps to ListViewLangue row k, and its path goes to AxAcroPDF2.
    ''' </summary>
    Private Sub LangueMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LangueMenu.SelectedIndexChanged
        y11 = ListViewLangue.Items.Count - 1
        For i = 0 To y11
            If LangueMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewLangue.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Maps the ChimieMenu selection to ListViewChimie. The path goes to AxAcroPDF1, so it replaces
    ''' any document loaded there from the Maths, Physique, Info or Svt menus.
    ''' </summary>
    Private Sub ChimieMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ChimieMenu.SelectedIndexChanged
        y12 = ListViewChimie.Items.Count - 1
        For i = 0 To y12
            If ChimieMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewChimie.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' PhiloMenu index k loads column 1 of the Philo list's row k into AxAcroPDF2, replacing
    ''' whatever another AxAcroPDF2 menu had loaded.
    ''' </summary>
    Private Sub PhiloMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PhiloMenu.SelectedIndexChanged
        y13 = ListViewPhilo.Items.Count - 1
        For i = 0 To y13
            If PhiloMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewPhilo.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' LitteratureMenu index k loads column 1 of ListViewLitterature row k into AxAcroPDF2. A row
    ''' whose line had no '|' throws on SubItems(1).
    ''' </summary>
    Private Sub LitteratureMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LitteratureMenu.SelectedIndexChanged
        y14 = ListViewLitterature.Items.Count - 1
        For i = 0 To y14
            If LitteratureMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewLitterature.Items.Item(i).SubItems(1).Text
            End If
        Next

    End Sub
End Class
