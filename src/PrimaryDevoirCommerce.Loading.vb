' Loads the form's reference data from pipe-separated text files in chemin's
' SYVEBEX\Questionnaire\Devoir folder into ListView controls, then sets the form's starting state.
' The Load handler calls Fill_TreeView through Fill_TreeView15 in sequence, and each reads one
' file line by line into the ListView with the same number. The handler then reads specific rows
' back out: the first subject row, the twelfth lesson row, and rows q and r of the commerce
' question and name lists. Those lookups only work if the fills succeeded, because the fill
' functions catch read errors and return False instead of raising them. The handler also fills the
' NiveauFait choices and hides or disables the result, timer and answer controls.
Imports System.IO
Partial Public Class PrimaryDevoirCommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that event handlers can bind to them with Handles
    ''' clauses. Each ListViewN below is filled by the Fill_TreeView function with the same number,
    ''' with plain Fill_TreeView serving ListView1.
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
    ''' Load passes GestionDevoirPrimaire.txt, Matiere.txt, Lecon.txt and OptionResultat.txt to
    ''' ListView1 through ListView4. ListView5 through ListView13 get the Question*.txt files,
    ''' ListView14 gets PrimaryQuestionCommerce.txt and ListView15 gets Nom.txt.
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
    ''' q and r are the row indexes into ListView14 and ListView15 that are read at the end of Load.
    ''' They have no initializer, so they are 0 unless assigned before Load runs. An index equal to
    ''' or past the row count throws ArgumentOutOfRangeException.
    ''' </summary>
    Dim q, r As Integer
    Dim i, y, z, k, p, m, n, o, u As Integer
    ''' <summary>
    ''' Nom refers to row r of ListView15. Its first pipe field is the item Text and the remaining
    ''' fields are SubItems.
    ''' </summary>
    Dim Nom As ListViewItem

    ''' <summary>
    ''' Runs when the form loads. It fills the lists from disk first and reads rows out of them
    ''' afterwards, so the fill calls must stay ahead of the lookups at the end. The return values
    ''' of the fill calls are ignored, so a file that fails to load only shows up later as an empty
    ''' list or an index error.
    ''' </summary>
    Private Sub PrimaryDevoirCommerce_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title is the assembly name; the same assignment repeated between the fills stores
        ' that same value again each time.
        Me.Text = My.Application.Info.AssemblyName
        ' Every path is chemin followed by the fixed Devoir folder and a file name. A path that
        ' does not exist makes that call return False and leaves its ListView empty.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt must yield at least one row, because MatiereFait is set below from the first
        ' cell of its first row.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt must have at least twelve lines, because LessonFait is taken below from row
        ' index 11.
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
        ' ListView14 is indexed by q further down, so this file needs more than q lines.
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView15 is indexed by r further down, so Nom.txt needs more than r lines.
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' This adds six fixed choices, at indexes 0 to 5 in the order they are added. The last
        ' text ends with a space, so any exact comparison against it must include that space.
        NiveauFait.Items.Add("Purchase price")
        NiveauFait.Items.Add("Sundries")
        NiveauFait.Items.Add("Cost price")
        NiveauFait.Items.Add("Sold quantity")
        NiveauFait.Items.Add("Selling price")
        NiveauFait.Items.Add("Benefit or loss ")

        ' Starting state: both result pictures and labels, the timer box, the time-up label and
        ' Reponse2 are hidden. The operation button, the answer button and the answer box are
        ' disabled, and masquer is shown.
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
        ' Date.Now is converted to text once, in the current culture's date and time format. The
        ' label therefore shows the moment of loading and does not update afterwards.
        DateDuJour.Text = Date.Now
        ' Copies the text of the Login control on Identification as it is at this moment; later
        ' edits to that control are not reflected here.
        NomUtilisateur.Text = Identification.Login.Text
        ' Takes the first cell of the first subject row. If Matiere.txt is empty or failed to
        ' load, ListView2 has no rows and this line throws ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        ' Index 11 is the twelfth line of Lecon.txt. For example, with a ten-line file this line
        ' throws instead of falling back to any default.
        LessonFait.Text = ListView3.Items.Item(11).SubItems(0).Text
        ' With q at 0 this is the first line of PrimaryQuestionCommerce.txt, with its pipe fields
        ' available through SubItems.
        PrimaryQuestionCommerce = ListView14.Items.Item(q)
        ' Row r of Nom.txt works the same way. Both lookups need their file to have more rows than
        ' the index.
        Nom = ListView15.Items.Item(r)

    End Sub

    ''' <summary>
    ''' Loads one pipe-separated text file into ListView1, one row per line. Fill_TreeView2 to
    ''' Fill_TreeView16 repeat this body exactly, each writing to its own ListViewN and falling back
    ''' to its own textfileN; only Fill_TreeView2 also shows a read error in a message.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        ' Assigning to the function name sets the return value. False stays in place if any step
        ' throws before the True assignment at the end.
        Fill_TreeView = False
        Try
            strLine = ""
            ' Len returns 0 for both an empty string and Nothing, so either one falls back to
            ' textfile1. The paths that Load passes are never empty.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so every line is split on the pipe
            ' character whatever the caller passes.
            sSeperator = "|"
            ' Opening the reader throws FileNotFoundException or DirectoryNotFoundException when
            ' the path does not exist. Control then goes to the Catch, the function returns False
            ' and ListView1 keeps its current rows.
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Details view shows the subitems in columns when column headers exist. GridLines
                ' and FullRowSelect only change how the rows look and how they are selected.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing only at end of file. The loop therefore adds one row
                ' per line, empty lines included, and stops after the last line.
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        ' CChar takes the first character of the separator string, and Split keeps
                        ' empty fields. For example, "Cost|12||x" gives the four cells "Cost",
                        ' "12", "" and "x". The ListViewItem uses the first cell as its Text and
                        ' the rest as SubItems, and an empty line gives a single empty cell.
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ' Rows are appended without clearing the list, so any rows already in
                        ' ListView1 stay ahead of the new ones in file order.
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            ' True means the file was opened and read to the end. An empty file also returns True,
            ' with no rows added.
            Fill_TreeView = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Fills ListView2 from the subject file and shows a read error in a message. Load reads its
    ''' first row, so at least one line must load.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView2 = False
        Try
            strLine = ""
            ' This falls back to textfile2 only when Load or another caller passes an empty path.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            ' If the path does not exist, this throws and the Catch shows the exception text to
            ' the user before the function returns False. Load then throws on its first-row lookup
            ' of ListView2.
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView2.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
            ' The message box blocks until it is dismissed, and the function still returns False
            ' afterwards.
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Load passes Lecon.txt here to fill ListView3. A read error returns False with no message,
    ''' and Load then throws on its index 11 lookup.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView3 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView3.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            ' The return value is discarded by Load, so only the row count of ListView3 shows
            ' whether this call succeeded.
            Fill_TreeView3 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes OptionResultat.txt here to fill ListView4. Load itself reads none of its rows.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView4 = False
        Try
            strLine = ""
            ' textfile4 is used only when an empty path or Nothing is passed.
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView4.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionRectangle.txt here to fill ListView5, with one row per line of the file.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView5 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ' Each call appends after any rows ListView5 already holds, in file order.
                        ListView5.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionCercle.txt here to fill ListView6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView6 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView6.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionTrapeze.txt here to fill ListView7.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView7 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView7.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView7 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionPave.txt here to fill ListView8.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView8 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView8.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView8 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionLosange.txt here to fill ListView9.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView9 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView9.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView9 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionTriangle.txt here to fill ListView10.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView10 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView10.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView10 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionSphere.txt here to fill ListView11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView11 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView11.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView11 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionCylindre.txt here to fill ListView12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView12 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView12.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView12 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes QuestionChamp.txt here to fill ListView13, the last of the Question files.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView13 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView13.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            Fill_TreeView13 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes PrimaryQuestionCommerce.txt here to fill ListView14. Row q of the result is read
    ''' right after the fills, so the file needs more than q lines.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView14 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView14.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            ' A True result does not guarantee that row q exists; an empty file also returns True.
            Fill_TreeView14 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Load passes Nom.txt here to fill ListView15, and row r of it becomes Nom.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView15 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView15.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            ' A True result does not guarantee that row r exists; an empty or short Nom.txt also
            ' returns True.
            Fill_TreeView15 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Fills ListView16 from the path it is given, or from textfile16 when that path is empty. The
    ''' default path starts with a backslash, so when no argument is passed it resolves from the
    ''' root of the current drive.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
       Optional ByVal sSeperator As String = "|") As Boolean
        Dim str(), strLine As String
        Dim lvi As ListViewItem
        Dim objStream As StreamReader
        Dim arr As New ArrayList
        Fill_TreeView16 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            objStream = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    strLine = objStream.ReadLine
                    If Not (strLine Is Nothing) Then
                        str = strLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(str)
                        ListView16.Items.Add(lvi)
                    End If
                Loop Until strLine Is Nothing
                objStream.Close()
            End If
            ' As with the other fills, True is set only after the whole file has been read without
            ' an exception.
            Fill_TreeView16 = True
        Catch ex As Exception

        End Try
    End Function
End Class
