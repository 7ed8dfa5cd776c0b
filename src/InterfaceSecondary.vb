' Shows a secondary menu window. On load it stops the intro sound of InterfaceGenerale, reads a
' pipe-delimited list into ListView1, plays a sound from that list, and fills the MathsSecondary
' combo box with topics. Choosing a topic, or clicking one of the many buttons, makes another
' window visible. Fill_TreeView must run before the row count is taken in the Load handler,
' because the count and the sound path both come from the rows it adds. The fields chemin and
' textfile1 supply the file location, and i and item1 carry the random pick.
Imports System
Imports System.IO
Public Class InterfaceSecondary
    ''' <summary>
    ''' Folder prefix joined to fixed relative paths under SYVEBEX. Visual Basic treats Nothing as
    ''' an empty string when concatenating, so an unset value leaves those paths starting with a
    ''' backslash.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Computed once, when the field is initialised, so a later change to chemin does not alter it.
    ''' Fill_TreeView falls back to it when given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\FichierSon.txt"
    Dim item1, item2 As ListViewItem
    ''' <summary>
    ''' Holds the ListView1 row count first, and then the randomly chosen row index.
    ''' </summary>
    Dim i As Integer

    Private Sub InterfaceSecondary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the assembly name, not from a fixed string.
        Me.Text = My.Application.Info.AssemblyName
        Dim ret As Boolean
        ' Must run before the row count below, since ListView1 is empty until this call adds the
        ' file's lines.
        ret = Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\FichierSon.txt", "|")

        ' Seeds Rnd from the system timer, so the random row differs between runs.
        Randomize()
        'arrêt le son d'introduction de l'interface principale
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()

        i = ListView1.Items.Count
        If i > 0 Then
            ' Rnd returns a value in [0, 1), so i falls in 0 to Count - 1. For example, 12 rows and
            ' Rnd = 0.5 give row 6. With no rows, no sound is played.
            i = Int(i * (Rnd() + 0))
            ' item1 keeps the randomly chosen row.
            item1 = ListView1.Items(i)
            ' The first column of a row is taken as a sound file path. SoundPlayer.Play plays
            ' asynchronously, so loading continues while the sound plays.
            Dim SoundOfSearch As New System.Media.SoundPlayer("" + ListView1.Items(9).SubItems(0).Text + "")
            SoundOfSearch.Play()
        End If

        'remplissage de la combobox
        MathsSecondary.Items.Add("Mathematics plays")
        ' Insertion order fixes each topic's index. MathsSecondary_SelectedIndexChanged maps indexes
        ' 1 to 19 to windows, so inserting or moving an item shifts every topic after it. Index 0
        ' opens nothing.
        MathsSecondary.Items.Add("Fractions")
        MathsSecondary.Items.Add("relative Numbers")
        MathsSecondary.Items.Add("Powers")
        MathsSecondary.Items.Add("literal calculation")
        MathsSecondary.Items.Add("Square root")
        MathsSecondary.Items.Add("Factorization")
        MathsSecondary.Items.Add("to develop - to reduce")
        MathsSecondary.Items.Add("Equation")
        MathsSecondary.Items.Add("Property of pythagore")
        MathsSecondary.Items.Add("Property of Thales")
        MathsSecondary.Items.Add("System of equations")
        MathsSecondary.Items.Add("Polynomial of second degree")
        MathsSecondary.Items.Add("Limits")
        MathsSecondary.Items.Add("The derivative")
        MathsSecondary.Items.Add("Numerical continuations")
        MathsSecondary.Items.Add("Systems of three equations")
        MathsSecondary.Items.Add("Enumeration")
        MathsSecondary.Items.Add("Co-ordinates And vectors")
        MathsSecondary.Items.Add("Matrix")

    End Sub

    ''' <summary>
    ''' Reads the file line by line, turns each line into one ListView1 row, and shows the rows in a
    ''' gridded detail view. It returns True once reading finishes. Any exception, such as a missing
    ''' or unreadable file, is swallowed and gives False, but rows added before the failure stay in
    ''' the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLine As String
        Dim sFields() As String
        Dim ar As New ArrayList
        Dim bReturn As Boolean = False
        Try
            sLine = ""
            ' An empty path argument falls back to the textfile1 location.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is reset to a pipe, so lines are always split on | whatever the caller
            ' passes.
            sSeperator = "|"

            ' The StreamReader constructor throws when the file is missing, so control jumps to
            ' the Catch block and the function returns False.
            Dim readfile As New StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ' formatage de l'entête
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' chargement des lignes
                Do
                    sLine = readfile.ReadLine
                    ' ReadLine returns Nothing at end of file. This test keeps that end marker
                    ' from becoming a row, and the loop condition repeats it to stop.
                    If sLine IsNot Nothing Then
                        ' For example, "intro.wav|Welcome" gives two fields: the first becomes the
                        ' row text and the second a subitem. A line with no pipe gives a single
                        ' column, and an empty line gives a row with empty text.
                        sFields = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sFields)
                        ListView1.Items.Add(item)
                    End If
                Loop While sLine IsNot Nothing

                'ferme le fichier texte
                readfile.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Each index is tested on its own, and a single selection matches at most one test. Index 0
    ''' and -1 (no selection) open nothing. Labels and targets do not always share a name: index 9,
    ''' "Property of pythagore", opens FC1TriangleRectangleTrigo, and index 18, "Co-ordinates And
    ''' vectors", opens FC1InterfaceRepere.
    ''' </summary>
    Private Sub MathsSecondary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsSecondary.SelectedIndexChanged
        If MathsSecondary.SelectedIndex = 1 Then
            FC1Fraction.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 2 Then
            FC1NbRelatif.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 3 Then
            FC1Puissance.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 4 Then
            FC1CalculeLitteral.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 5 Then
            FC1RacineCarre.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 6 Then
            FC1Facto.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 7 Then
            FC1Develop.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 8 Then
            FC1Equation.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 9 Then
            FC1TriangleRectangleTrigo.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 10 Then
            FC1ProprieteThales.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 11 Then
            FC1SystemeEquation.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 12 Then
            FC2_Psd.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 13 Then
            FC2Limite.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 14 Then
            FC2Derive.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 15 Then
            FC2Suite.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 16 Then
            FC2Systeme3Equation.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 17 Then
            FC2Denombrement.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 18 Then
            FC1InterfaceRepere.Visible = True
        End If

        If MathsSecondary.SelectedIndex = 19 Then
            FC2Matrice.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This handler and every handler below do one thing: set Visible on another window so it
    ''' appears next to this one. They pass that window no data.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        FSearch.Visible = True
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        FCLogic.Visible = True
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        FCEconomics.Visible = True
    End Sub


    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        FCICT.Visible = True
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        FCNutrition.Visible = True
    End Sub

    ''' <summary>
    ''' The _1 suffix only makes the method name distinct. The Handles clause is what binds it to
    ''' Button13.Click, so renaming the control means editing that clause.
    ''' </summary>
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        FCAdditionalMath.Visible = True
    End Sub

    ''' <summary>
    ''' BtnEconomics opens FC1Economics, while Button12 above opens FCEconomics, so the two
    ''' economics buttons lead to different windows.
    ''' </summary>
    Private Sub BtnEconomics_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEconomics.Click
        FC1Economics.Visible = True
    End Sub

    Private Sub BtnLenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLenses.Click
        FC2Lentille.Visible = True
    End Sub

    Private Sub DefPhysics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefPhysics.Click
        FC1DefPhysics.Visible = True
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        FCPhysics.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FC1F1Physics.Visible = True
    End Sub

    Private Sub DefBiology_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefBiology.Click
        FC1DefBiology.Visible = True
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        FCBiology.Visible = True
    End Sub

    Private Sub BtnBiology1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBiology1.Click
        FC1Biology1.Visible = True
    End Sub

    Private Sub DefChemistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefChemistry.Click
        FC1DefChemistry.Visible = True
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        FCChemistry.Visible = True
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        FCHumanBiology.Visible = True
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        FCHistory.Visible = True
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        FCLiterature.Visible = True
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        FCCitizenship.Visible = True
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        FCGeology.Visible = True
    End Sub

    ''' <summary>
    ''' The two English exercise buttons lead to separate windows, FCGrammar1 and FCGrammar2, and
    ''' Button29 below opens a third, FCEnglish.
    ''' </summary>
    Private Sub BtnExoAnglais1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExoAnglais1.Click
        FCGrammar1.Visible = True
    End Sub

    Private Sub BtnExoAnglais2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExoAnglais2.Click
        FCGrammar2.Visible = True
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        FCEnglish.Visible = True
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        FCGeography.Visible = True
    End Sub

    ''' <summary>
    ''' Setting Visible to True on a window that is already shown changes nothing, so repeated
    ''' clicks do not open duplicate copies.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        FCSport.Visible = True
    End Sub
    Private Sub DefComputer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefComputer.Click
        FC1DefInfo.Visible = True
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        FCCommerce.Visible = True
    End Sub

    ''' <summary>
    ''' The target name FCEcololy is spelled this way in the code, and it must match the window's
    ''' actual name for this line to compile.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        FCEcololy.Visible = True
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        FCLiterature2.Visible = True
    End Sub

    ''' <summary>
    ''' Button6 opens InterfaceDevoirF1F5, one of the targets here without the FC prefix, along with
    ''' FSearch.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        InterfaceDevoirF1F5.Visible = True
    End Sub


End Class
