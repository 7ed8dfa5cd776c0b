' Loads pipe-separated lists of exam documents, one text file per subject, into per-subject list
' views when the form loads. It copies the first column of several of those lists into matching
' menus, and opens the PDF named in the second column when a menu entry is picked. Load calls one
' Fill function per file, and each appends one ListViewItem per line; Load then reads row counts
' into the y fields, which each menu handler refreshes before use. Maths, Pct, Info and Svt
' selections go to AxAcroPDF1, and the other menu subjects go to AxAcroPDF2. Load also picks a
' random row of ListView1, plays a sound named in its tenth row, and stops the media player on
' InterfaceGenerale.
Imports System.Media
''' <summary>
''' Every handler here runs on the WinForms UI thread and shares the fields below, notably the
''' counter i, which Load and every menu handler overwrite.
''' </summary>
Public Class PrepaBepc
    ''' <summary>
    ''' Root folder placed in front of each relative data path, both in the field initializers below
    ''' and again inside Load. The initializers run when the form object is constructed, so they
    ''' capture the value chemin holds at that moment. Load rebuilds its own paths from the value
    ''' chemin holds when the form loads, so the two sets of paths agree only if chemin is unchanged
    ''' between construction and loading.
    ''' </summary>
    Dim chemin As String

    ''' <summary>
    ''' Fallback path for Fill_TreeView when it is handed an empty path; that file fills ListView1,
    ''' whose rows supply both the random pick and the sound played during Load.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
    ''' <summary>
    ''' Each subject path from here down is the fallback its matching Fill function uses when sPath
    ''' is empty. Load passes the same relative paths explicitly, so a renamed folder or file must
    ''' be changed both here and in Load to stay consistent.
    ''' </summary>
    Dim Maths As String = chemin & "\SYVEBEX\BEPC\pe\be\maths\bepcmaths.txt"
    Dim Pct As String = chemin & "\SYVEBEX\BEPC\pe\be\pct\bepcpct.txt"
    Dim Info As String = chemin & "\SYVEBEX\BEPC\pe\be\info\bepcinfo.txt"
    Dim Svt As String = chemin & "\SYVEBEX\BEPC\pe\be\svt\bepcsvt.txt"
    Dim EtudeTexte As String = chemin & "\SYVEBEX\BEPC\pe\be\etudetexte\bepcetudetexte.txt"
    Dim Dictee As String = chemin & "\SYVEBEX\BEPC\pe\be\dictee\bepcdictee.txt"
    Dim Redaction As String = chemin & "\SYVEBEX\BEPC\pe\be\redaction\bepcredaction.txt"
    Dim Histoire As String = chemin & "\SYVEBEX\BEPC\pe\be\histoire\bepchistoire.txt"
    Dim Geographie As String = chemin & "\SYVEBEX\BEPC\pe\be\geographie\bepcgeographie.txt"
    Dim Anglais As String = chemin & "\SYVEBEX\BEPC\pe\be\anglais\bepcanglais.txt"
    Dim Allemand As String = chemin & "\SYVEBEX\BEPC\pe\be\allemand\bepcallemand.txt"
    Dim Espagnol As String = chemin & "\SYVEBEX\BEPC\pe\be\espagnol\bepcespagnol.txt"
    Dim Latin As String = chemin & "\SYVEBEX\BEPC\pe\be\latin\bepclatin.txt"
    Dim Lcn As String = chemin & "\SYVEBEX\BEPC\pe\be\lcn\bepclcn.txt"
    Dim Ecm As String = chemin & "\SYVEBEX\BEPC\pe\be\ecm\bepcecm.txt"
    Dim Sport As String = chemin & "\SYVEBEX\BEPC\pe\be\sport\bepcsport.txt"
    Dim Chinois As String = chemin & "\SYVEBEX\BEPC\pe\be\chinois\bepcchinois.txt"
    Dim Langue As String = chemin & "\SYVEBEX\BEPC\pe\be\langue\bepclangue.txt"
    Dim Philo As String = chemin & "\SYVEBEX\BEPC\pe\be\philo\bepcphilo.txt"
    Dim Litterature As String = chemin & "\SYVEBEX\BEPC\pe\be\litterature\bepclitterature.txt"
    Dim Physique As String = chemin & "\SYVEBEX\BEPC\pe\be\physique\bepcphysique.txt"
    Dim Chimie As String = chemin & "\SYVEBEX\BEPC\pe\be\chimie\bepcchimie.txt"

    ''' <summary>
    ''' i is the shared loop counter for Load and every menu handler, and briefly the random row
    ''' index in Load. The y fields hold last-index bounds (row count minus one) for the subject
    ''' list views. After a For loop completes, i is left at bound plus one; for example, 5 rows
    ''' give a bound of 4, and i ends at 5.
    ''' </summary>
    Dim i, y, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17, y18, y19, y20, y21, y22, y23 As Integer
    ''' <summary>
    ''' Row of ListView1 chosen at random during Load; it keeps that row after i is reused as a loop
    ''' counter.
    ''' </summary>
    Dim item1 As System.Windows.Forms.ListViewItem


    ''' <summary>
    ''' Runs once when the form loads, in a fixed order: fill every list view from its file, seed
    ''' the random generator, pick a random ListView1 row and play a sound, hide the first PDF
    ''' toolbar, record each list view's last index, then copy the first column of thirteen list
    ''' views into their menus. The Fill calls must come first because every later step reads rows
    ''' those calls append.
    ''' </summary>
    Private Sub PrepaBepc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Titles the window with the assembly name taken from the application info rather than a
        ' fixed caption.
        Me.Text = My.Application.Info.AssemblyName

        ' Each Fill call's Boolean result is ignored, so a file that cannot be opened simply
        ' leaves its list view empty and Load carries on. ListView1 must be filled here before it
        ' is indexed below.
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
        ' Seeds Rnd from the system timer, so the row picked below differs between runs.
        Randomize()
        ' Stops playback in the media player hosted on InterfaceGenerale before this form starts
        ' its own sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        'when App is first run, load events & randomize item #
        i = ListView1.Items.Count
        ' Rnd returns a value from 0 up to but not including 1, so Int(count * Rnd) always lands
        ' between 0 and count - 1. With 12 rows and Rnd = 0.5, the index is Int(6.0) = 6; with Rnd
        ' = 0.99, it is Int(11.88) = 11. Adding 0.0F leaves the random value as it was.
        i = Int(i * (Rnd() + 0.0F))
        ' Requires ListView1 to hold at least one row. With zero rows, i is 0, Items(0) throws,
        ' and nothing in Load catches the exception.
        item1 = ListView1.Items(i)
        ' Always uses the tenth row (index 9), whatever row was picked above, taking its first
        ' column as the sound file path. FichierSon.txt therefore needs at least ten lines, or
        ' this indexing throws.
        Dim sonic As New SoundPlayer("" & ListView1.Items(9).SubItems(0).Text & "")
        ' Play loads and plays the sound on another thread and returns at once, so Load continues
        ' filling menus while the sound plays.
        sonic.Play()
        ' Hides the Acrobat toolbar on the first PDF viewer only; AxAcroPDF2 keeps its default
        ' toolbar setting.
        AxAcroPDF1.setShowToolbar(False)
        ' Each bound is the last valid index of its list view. An empty list view gives -1, and a
        ' For loop from 0 to -1 runs zero times, so an empty subject file produces an empty menu
        ' without error.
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
        ' Menus are filled in list-view order, so menu entry n stands for list-view row n; the
        ' SelectedIndexChanged handlers depend on this one-to-one index match to find the PDF
        ' path. These loops reuse the shared i, overwriting the random index computed above, which
        ' survives only in item1.
        For i = 0 To y
            MathsMenu.Items.Add("" & ListViewMaths.Items(i).Text & "")
        Next

        ' Same order-preserving copy for the Pct rows; the Pct menu handler later sends the chosen
        ' row's second column to AxAcroPDF1.
        For i = 0 To y2
            PctMenu.Items.Add("" & ListViewPct.Items(i).Text & "")
        Next
        ' Info rows go into InfoMenu in file order; selections from that menu are also shown in
        ' AxAcroPDF1.
        For i = 0 To y3
            InfoMenu.Items.Add("" & ListViewInfo.Items(i).Text & "")
        Next
        ' Svt rows are the last whose menu selections target AxAcroPDF1.
        For i = 0 To y4
            SvtMenu.Items.Add("" & ListViewSvt.Items(i).Text & "")
        Next
        ' From here on, the menu selections feed the second viewer: Histoire, Geographie, Ecm,
        ' Espagnol, Allemand, Anglais, EtudeTexte, Dictee and Redaction all set AxAcroPDF2.src.
        For i = 0 To y5
            HistoireMenu.Items.Add("" & ListViewHistoire.Items(i).Text & "")
        Next
        For i = 0 To y6
            GeographieMenu.Items.Add("" & ListViewGeographie.Items(i).Text & "")
        Next
        For i = 0 To y7
            EcmMenu.Items.Add("" & ListViewEcm.Items(i).Text & "")
        Next
        For i = 0 To y8
            EspagnolMenu.Items.Add("" & ListViewEspagnol.Items(i).Text & "")
        Next
        For i = 0 To y9
            AllemandMenu.Items.Add("" & ListViewAllemand.Items(i).Text & "")
        Next
        ' The Anglais menu is filled after Allemand and before EtudeTexte. Each menu's order
        ' depends only on its own file's line order, not on the order of these loops.
        For i = 0 To y10
            AnglaisMenu.Items.Add("" & ListViewAnglais.Items(i).Text & "")
        Next
        For i = 0 To y11
            EtudeTexteMenu.Items.Add("" & ListViewEtudeTexte.Items(i).Text & "")
        Next
        For i = 0 To y12
            DicteeMenu.Items.Add("" & ListViewDictee.Items(i).Text & "")
        Next
        ' Redaction is the last list copied into a menu here; each loop sees the row count
        ' recorded in the bounds above, so rows added after Load do not appear in the menus.
        For i = 0 To y13
            RedactionMenu.Items.Add("" & ListViewRedaction.Items(i).Text & "")
        Next

    End Sub


    ''' <summary>
    ''' Reads a pipe-separated text file line by line into ListView1, creating one ListViewItem per
    ''' line with each field as a column. It returns True once reading finishes, and False if any
    ''' exception occurs on the way. Rows are appended to whatever the list view already holds, so
    ''' calling it twice shows each line twice.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            ' The result starts as False, so an exception caught below leaves False as the return
            ' value.
            Fill_TreeView = False
            ' An empty sPath is replaced by the textfile1 field on the next line. Len of Nothing
            ' is 0 in Visual Basic, so a Nothing path gets the same fallback.
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = textfile1

            ' The sSeperator argument is overwritten here, so the file is always split on the
            ' pipe, whatever separator the caller passes.
            sSeperator = "|"
            ' The reader is opened before the existence check below. A missing or unreadable file
            ' makes this constructor throw; control then jumps to the Catch, and the function
            ' returns False with no rows added.
            Dim oFile As New System.IO.StreamReader(sPath)


            ' The reader has already opened the file, so this test normally succeeds. The branch
            ' sets Details view with grid lines and full-row selection, so each field appears in
            ' its own column and a click selects the whole row.
            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing only at end of file. A blank line comes back as an
                    ' empty string, passes the test below, and becomes a row with one empty
                    ' column.
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        ' The ListViewItem(String()) constructor puts the first field in Text and
                        ' the rest in SubItems 1, 2 and so on. For the line "Sujet A|a.pdf", Text
                        ' is "Sujet A" and SubItems(1).Text is "a.pdf", which are the values the
                        ' menus and handlers read.
                        mainTreeNode = New ListViewItem(lineArr)
                        ListView1.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                ' Releases the file once every line has been read and added.
                oFile.Close()
            End If
            ' Set after the If, so True is returned whenever no exception occurred, including when
            ' the file had no lines at all.
            Fill_TreeView = True
        Catch myException As System.Exception
        End Try

    End Function

    ''' <summary>
    ''' Same line-by-line load as Fill_TreeView, but into ListViewMaths, falling back to the Maths
    ''' field for an empty path. Load passes the maths file explicitly, so the optional default is
    ''' not used there. These rows feed MathsMenu, and through SubItems(1) they feed AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewMaths(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewMaths = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Maths

            sSeperator = "|"
            ' If this file cannot be opened, ListViewMaths stays empty, y becomes -1 in Load, and
            ' MathsMenu gets no entries.
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewMaths.View = View.Details
                ListViewMaths.GridLines = True
                ListViewMaths.FullRowSelect = True
                Do
                    ' For an empty maths file, the first ReadLine already returns Nothing, so the
                    ' loop adds nothing and exits after one pass.
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewMaths.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            ' Signals success to the caller, but Load ignores this value; the rows themselves
            ' carry the result.
            Fill_TreeViewMaths = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Fills ListViewPct from the file given, or from the Pct field when the path is empty,
    ''' splitting each line on the pipe. Its rows become PctMenu entries, and their second column is
    ''' the PDF shown in AxAcroPDF1.
    ''' </summary>
    Private Function Fill_TreeViewPct(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewPct = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Pct

            sSeperator = "|"
            ' Opening the reader is the step that fails for a missing file; the Catch then leaves
            ' the result False and ListViewPct unchanged.
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewPct.View = View.Details
                ListViewPct.GridLines = True
                ListViewPct.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        ' A Pct line needs at least one pipe for the menu handler to find a PDF
                        ' path in SubItems(1); a line without one still becomes a row here.
                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewPct.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewPct = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Svt file into ListViewSvt, one row per line and one column per pipe-separated
    ''' field, appending to any existing rows. An empty path falls back to the Svt field.
    ''' </summary>
    Private Function Fill_TreeViewSvt(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewSvt = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Svt

            sSeperator = "|"
            ' Any exception from here to the end of the loop is swallowed by the Catch, and the
            ' function returns False.
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewSvt.View = View.Details
                ListViewSvt.GridLines = True
                ListViewSvt.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        ' Row order matches line order in the file, which is the order SvtMenu
                        ' later lists the entries in.
                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewSvt.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewSvt = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Info file into ListViewInfo with the same parsing rules: pipe separator, one item
    ''' per line including blank lines, rows appended rather than replaced. An empty path falls back
    ''' to the Info field.
    ''' </summary>
    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewInfo = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Info

            sSeperator = "|"
            ' If the file cannot be opened, nothing is added and InfoMenu ends up empty because
            ' its bound in Load is -1.
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewInfo.View = View.Details
                ListViewInfo.GridLines = True
                ListViewInfo.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewInfo.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewInfo = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Histoire file into ListViewHistoire, one item per line with pipe-separated
    ''' columns. An empty path falls back to the Histoire field. Its rows back HistoireMenu, whose
    ''' selections are shown in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewHistoire(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewHistoire = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Histoire

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewHistoire.View = View.Details
                ListViewHistoire.GridLines = True
                ListViewHistoire.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        ' The first field becomes the menu text in Load, and the second becomes
                        ' the PDF path read by HistoireMenu_SelectedIndexChanged.
                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewHistoire.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewHistoire = True
        Catch myException As System.Exception
        End Try

    End Function

    ''' <summary>
    ''' Loads the Geographie file into ListViewGeographie under the same rules as the other Fill
    ''' functions; an empty path falls back to the Geographie field. GeographieMenu and AxAcroPDF2
    ''' consume the resulting rows.
    ''' </summary>
    Private Function Fill_TreeViewGeographie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewGeographie = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Geographie

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewGeographie.View = View.Details
                ListViewGeographie.GridLines = True
                ListViewGeographie.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        ' Extra fields beyond the second become further subitems; they are
                        ' displayed as columns but no handler here reads them.
                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewGeographie.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewGeographie = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Ecm file into ListViewEcm, appending one row per line, with the Ecm field as the
    ''' fallback path. Its second column supplies the PDF shown in AxAcroPDF2 when an EcmMenu entry
    ''' is picked.
    ''' </summary>
    Private Function Fill_TreeViewEcm(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewEcm = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Ecm

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewEcm.View = View.Details
                ListViewEcm.GridLines = True
                ListViewEcm.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewEcm.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewEcm = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the EtudeTexte file into ListViewEtudeTexte; an empty path falls back to the
    ''' EtudeTexte field. Its rows are copied into EtudeTexteMenu, and selections open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEtudeTexte(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewEtudeTexte = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = EtudeTexte

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewEtudeTexte.View = View.Details
                ListViewEtudeTexte.GridLines = True
                ListViewEtudeTexte.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewEtudeTexte.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewEtudeTexte = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Redaction file into ListViewRedaction, one row per line, falling back to the
    ''' Redaction field for an empty path. The rows back RedactionMenu, which displays into
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewRedaction(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewRedaction = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Redaction

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewRedaction.View = View.Details
                ListViewRedaction.GridLines = True
                ListViewRedaction.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewRedaction.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewRedaction = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Dictee file into ListViewDictee, one row per line split on the pipe, with the
    ''' Dictee field as the fallback path. DicteeMenu lists the first column, and AxAcroPDF2 shows
    ''' the second.
    ''' </summary>
    Private Function Fill_TreeViewDictee(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewDictee = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Dictee

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewDictee.View = View.Details
                ListViewDictee.GridLines = True
                ListViewDictee.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewDictee.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewDictee = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Anglais file into ListViewAnglais, with the Anglais field as the fallback path.
    ''' Rows feed AnglaisMenu, and selections go to AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAnglais(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewAnglais = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Anglais

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewAnglais.View = View.Details
                ListViewAnglais.GridLines = True
                ListViewAnglais.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewAnglais.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewAnglais = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Allemand file into ListViewAllemand under the shared rules; an empty path falls
    ''' back to the Allemand field. Its rows become AllemandMenu entries, displayed in AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewAllemand(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewAllemand = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Allemand

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewAllemand.View = View.Details
                ListViewAllemand.GridLines = True
                ListViewAllemand.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewAllemand.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewAllemand = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Espagnol file into ListViewEspagnol, one item per line, falling back to the
    ''' Espagnol field. EspagnolMenu is built from these rows, and its selections open in
    ''' AxAcroPDF2.
    ''' </summary>
    Private Function Fill_TreeViewEspagnol(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewEspagnol = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Espagnol

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewEspagnol.View = View.Details
                ListViewEspagnol.GridLines = True
                ListViewEspagnol.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewEspagnol.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewEspagnol = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Latin file into ListViewLatin, one row per line with pipe-separated columns, using
    ''' the Latin field when the path is empty. Load records its last index in y21.
    ''' </summary>
    Private Function Fill_TreeViewLatin(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewLatin = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Latin

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewLatin.View = View.Details
                ListViewLatin.GridLines = True
                ListViewLatin.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewLatin.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewLatin = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Chinois file into ListViewChinois under the same parsing rules; an empty path
    ''' falls back to the Chinois field. Load stores its last index in y19.
    ''' </summary>
    Private Function Fill_TreeViewChinois(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewChinois = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Chinois

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewChinois.View = View.Details
                ListViewChinois.GridLines = True
                ListViewChinois.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewChinois.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewChinois = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Lcn file into ListViewLcn, falling back to the Lcn field for an empty path. Load
    ''' records its last index in y22.
    ''' </summary>
    Private Function Fill_TreeViewLcn(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewLcn = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Lcn

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewLcn.View = View.Details
                ListViewLcn.GridLines = True
                ListViewLcn.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewLcn.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewLcn = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Sport file into ListViewSport, one row per line, with the Sport field as the
    ''' fallback path. Its last index goes into y20 during Load.
    ''' </summary>
    Private Function Fill_TreeViewSport(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewSport = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Sport

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewSport.View = View.Details
                ListViewSport.GridLines = True
                ListViewSport.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewSport.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewSport = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Physique file into ListViewPhysique, appending rows, with the Physique field as
    ''' the fallback path. Load stores its last index in y15.
    ''' </summary>
    Private Function Fill_TreeViewPhysique(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewPhysique = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Physique

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewPhysique.View = View.Details
                ListViewPhysique.GridLines = True
                ListViewPhysique.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewPhysique.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewPhysique = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Chimie file into ListViewChimie under the same rules, falling back to the Chimie
    ''' field. Its last index is kept in y14.
    ''' </summary>
    Private Function Fill_TreeViewChimie(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewChimie = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Chimie

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewChimie.View = View.Details
                ListViewChimie.GridLines = True
                ListViewChimie.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewChimie.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewChimie = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Philo file into ListViewPhilo, one item per line split on the pipe, with the Philo
    ''' field as the fallback. Load records its last index in y16.
    ''' </summary>
    Private Function Fill_TreeViewPhilo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewPhilo = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Philo

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewPhilo.View = View.Details
                ListViewPhilo.GridLines = True
                ListViewPhilo.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewPhilo.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewPhilo = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Langue file into ListViewLangue, falling back to the Langue field for an empty
    ''' path. Its last index goes into y17.
    ''' </summary>
    Private Function Fill_TreeViewLangue(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewLangue = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Langue

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewLangue.View = View.Details
                ListViewLangue.GridLines = True
                ListViewLangue.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewLangue.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewLangue = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Loads the Litterature file into ListViewLitterature, appending one row per line, using the
    ''' Litterature field when no path is given. Load records its last index in y18.
    ''' </summary>
    Private Function Fill_TreeViewLitterature(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        '--- Mettre .Net Framework 3.5 dans propriétés du projet, dans Compiler, avancé.

        Try
            Dim mainTreeNode As Windows.Forms.ListViewItem
            Dim mylstNode As ArrayList = New ArrayList
            Fill_TreeViewLitterature = False
            Dim s As String = ""
            ' Open the file containing the treeview data
            If Len(sPath) = 0 Then sPath = Litterature

            sSeperator = "|"
            Dim oFile As New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) = True Then
                ' does file exist?
                ListViewLitterature.View = View.Details
                ListViewLitterature.GridLines = True
                ListViewLitterature.FullRowSelect = True
                Do
                    s = oFile.ReadLine()
                    If Not (s Is Nothing) Then
                        ' is line of text not empty
                        Dim lineArr() As String = s.Split(sSeperator)

                        mainTreeNode = New ListViewItem(lineArr)
                        ListViewLitterature.Items.Add(mainTreeNode)
                    End If
                Loop While Not (s Is Nothing)

                oFile.Close()
            End If
            Fill_TreeViewLitterature = True
        Catch myException As System.Exception
        End Try

    End Function
    ''' <summary>
    ''' Shows the maths PDF whose path sits in the second column of the row at the menu's selected
    ''' index. The bound is refreshed from the current row count before scanning, and at most one i
    ''' can equal SelectedIndex. A SelectedIndex of -1 matches none, so clearing the selection
    ''' leaves the current PDF displayed.
    ''' </summary>
    Private Sub MathsMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsMenu.SelectedIndexChanged
        y = ListViewMaths.Items.Count - 1


        For i = 0 To y
            If MathsMenu.SelectedIndex = i Then
                ' Needs the row to have a second field. A line without a pipe gives an item with
                ' only SubItems(0), and reading SubItems(1) then throws
                ' ArgumentOutOfRangeException. Setting src makes the Acrobat control load that
                ' file.
                AxAcroPDF1.src = ListViewMaths.Items(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same index match for Pct: menu entry n maps to ListViewPct row n because Load added them in
    ''' the same order, and the result is shown in AxAcroPDF1.
    ''' </summary>
    Private Sub PctMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctMenu.SelectedIndexChanged
        y2 = ListViewPct.Items.Count - 1


        For i = 0 To y2
            If PctMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewPct.Items(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Picks the Info row matching the selected menu index and loads its second-column path into
    ''' AxAcroPDF1. The loop leaves the shared i at y3 + 1 when it ends.
    ''' </summary>
    Private Sub InfoMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.SelectedIndexChanged
        y3 = ListViewInfo.Items.Count - 1


        For i = 0 To y3
            If InfoMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewInfo.Items(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Svt selections also replace whatever AxAcroPDF1 was showing, so the four first-viewer menus
    ''' share one document display.
    ''' </summary>
    Private Sub SvtMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvtMenu.SelectedIndexChanged
        y4 = ListViewSvt.Items.Count - 1


        For i = 0 To y4
            If SvtMenu.SelectedIndex = i Then
                AxAcroPDF1.src = ListViewSvt.Items(i).SubItems(1).Text
            End If
        Next

    End Sub
    ''' <summary>
    ''' Histoire selections load into the second viewer, AxAcroPDF2, so they do not replace a maths
    ''' or Svt document in AxAcroPDF1.
    ''' </summary>
    Private Sub HistoireMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoireMenu.SelectedIndexChanged
        y5 = ListViewHistoire.Items.Count - 1


        For i = 0 To y5
            If HistoireMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewHistoire.Items(i).SubItems(1).Text
            End If
        Next

    End Sub

    ''' <summary>
    ''' Geographie selections follow the same scan. With 3 rows, y6 is 2; choosing the second entry
    ''' gives SelectedIndex 1, so only i = 1 sets AxAcroPDF2.src.
    ''' </summary>
    Private Sub GeographieMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeographieMenu.SelectedIndexChanged
        y6 = ListViewGeographie.Items.Count - 1


        For i = 0 To y6
            If GeographieMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewGeographie.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Ecm selections share AxAcroPDF2 with every other second-viewer menu; the most recent pick in
    ''' any of them is what is displayed.
    ''' </summary>
    Private Sub EcmMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcmMenu.SelectedIndexChanged
        y7 = ListViewEcm.Items.Count - 1


        For i = 0 To y7
            If EcmMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEcm.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Espagnol selections go to AxAcroPDF2, using the second column of the Espagnol row at the
    ''' chosen index.
    ''' </summary>
    Private Sub EspagnolMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspagnolMenu.SelectedIndexChanged
        y8 = ListViewEspagnol.Items.Count - 1


        For i = 0 To y8
            If EspagnolMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEspagnol.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Allemand selections go to AxAcroPDF2; if ListViewAllemand has fewer rows than the menu has
    ''' entries, a higher index simply finds no match.
    ''' </summary>
    Private Sub AllemandMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllemandMenu.SelectedIndexChanged
        y9 = ListViewAllemand.Items.Count - 1


        For i = 0 To y9
            If AllemandMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAllemand.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Anglais selections go to AxAcroPDF2 through the same index scan.
    ''' </summary>
    Private Sub AnglaisMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglaisMenu.SelectedIndexChanged
        y10 = ListViewAnglais.Items.Count - 1


        For i = 0 To y10
            If AnglaisMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewAnglais.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Handles EtudeTexteMenu despite the method name, because the Handles clause decides which
    ''' control's event it serves.
    ''' </summary>
    Private Sub EtudeTextenMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtudeTexteMenu.SelectedIndexChanged
        y11 = ListViewEtudeTexte.Items.Count - 1


        For i = 0 To y11
            If EtudeTexteMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewEtudeTexte.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Dictee selections go to AxAcroPDF2, with the bound recomputed first so that rows added since
    ''' Load are counted.
    ''' </summary>
    Private Sub DicteeMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DicteeMenu.SelectedIndexChanged
        y12 = ListViewDictee.Items.Count - 1


        For i = 0 To y12
            If DicteeMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewDictee.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Redaction selections go to AxAcroPDF2, the last of the second-viewer menus.
    ''' </summary>
    Private Sub RedactionMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedactionMenu.SelectedIndexChanged
        y13 = ListViewRedaction.Items.Count - 1

        For i = 0 To y13
            If RedactionMenu.SelectedIndex = i Then
                AxAcroPDF2.src = ListViewRedaction.Items(i).SubItems(1).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes BepcMathematique1 visible. No code in this class hides it again, so repeated clicks
    ''' have no further effect.
    ''' </summary>
    Private Sub BtnBepcMaths1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBepcMaths1.Click
        BepcMathematique1.Visible = True
    End Sub

    ''' <summary>
    ''' Makes BepcPct1 visible; like the other two buttons, it only ever sets Visible to True.
    ''' </summary>
    Private Sub BtnPct_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPct.Click
        BepcPct1.Visible = True
    End Sub

    ''' <summary>
    ''' Makes BepcSvt2 visible when BtnSvt is clicked.
    ''' </summary>
    Private Sub BtnSvt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSvt.Click
        BepcSvt2.Visible = True
    End Sub

End Class
