Imports System.Security.Cryptography

Imports System.IO
Imports System.Text

Partial Public Class FC1DevoirAngle
    Inherits System.Windows.Forms.Form

    Dim d As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim angleA As Double
    Dim angleB As Double
    Dim angleC As Double
    Dim angleBAE As Double
    Dim angleBAC As Double
    Dim angleCAE As Double
    Dim angleDAE As Double
    Dim angleCAD As Double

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
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView

    ' Context : Load the treeview related to the questions of the exercises and the associated answer 

    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim s As String
        Dim sItems As String()
        Dim lstItems As New ArrayList
        Dim bReturn As Boolean = False
        Dim e As System.Windows.Forms.ListViewItem

        Dim file As System.IO.StreamReader

        Try
            s = ""
            ' If the Path is not defined a default value is given 
            If Len(sPath) = Nothing Then sPath = textfile6
            sSeperator = "|"


            'Assigns the variable FILE to the file indicate in sPath
            file = New System.IO.StreamReader(sPath)
            'If the file open passes the test
            If System.IO.File.Exists(sPath) Then

                'SET THE view to details in listview6 ( view : mode of film for the display)
                ListView6.View = View.Details
                ' Set the gridline in  listview6 ( the viewer display a line for each element of a row)
                ListView6.GridLines = True
                ' Set the fullowrow and let the user know wich row is selected 
                ListView6.FullRowSelect = True


                Do
                    'READ the file and put the data one by one from the variable FILE to the variable S
                    s = file.ReadLine()
                    ' While the end of the file is not reached do the following tests
                    If (Not s Is Nothing) Then
                        'Split is used to load data from the file to listview
                        sItems = s.Split(sSeperator)
                        e = New ListViewItem(sItems)
                        ListView6.Items.Add(e)
                    End If
                Loop While Not s Is Nothing

                'close the file to save memory
                file.Close()
            End If
            bReturn = True

        Catch ex As Exception

            'no dispay of the errors
        End Try
        Return bReturn
    End Function
    '    ------------------------------------------------- Operation Adjacent Complementary angle ------------------------------
    ' Context : When the user validates an answer, the explanation, the result and the stored data are updated

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        '  All the answer can depend on the type 
        If Indice1.Text = 0 And Indice2.Text = 0 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "the angle C measures : " & 90 & "° - " & angleB & "° = " & ReponseOk.Text

        End If

        If Indice1.Text = 0 And Indice2.Text = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "the angle B measures : " & 90 & "° - " & angleC & "° = " & ReponseOk.Text

        End If

        If Indice1.Text = 1 And Indice3.Text = 0 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "the angle C measures : " & 180 & "° - (" & angleA & "° + " & angleB & "°)  = " & ReponseOk.Text

        End If

        If Indice1.Text = 1 And Indice3.Text = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "the angle B measures : " & 180 & "° - (" & angleA & "° + " & angleC & "°)  = " & ReponseOk.Text

        End If

        If Indice1.Text = 1 And Indice3.Text = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "the angle A measures : " & 180 & "° - (" & angleB & "° + " & angleC & "°)  = " & ReponseOk.Text

        End If

        If Indice1.Text = 2 And Indice4.Text = 0 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "Mes(CAE) =  " & angleBAE & "° - " & angleBAC & "°  = " & ReponseOk.Text

        End If

        If Indice1.Text = 2 And Indice4.Text = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "Mes(BAE) =  " & angleBAC & "° + " & angleCAE & "°  = " & ReponseOk.Text

        End If

        If Indice1.Text = 2 And Indice4.Text = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "Mes(CAD) =  " & angleBAE & "° - (" & angleBAC & "° + " & angleDAE & "°) = " & ReponseOk.Text

        End If

        If Indice1.Text = 2 And Indice4.Text = 3 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "Mes(BAE) =  " & angleBAC & "° + " & angleCAD & "° + " & angleDAE & "° = " & ReponseOk.Text

        End If

        If Indice1.Text = 2 And Indice4.Text = 4 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "Mes(DAE) =  " & angleBAE & "° - (" & angleCAD & "° + " & angleBAC & "°) = " & ReponseOk.Text

        End If


        '-----------------   SOLUTION ANALYSE FINAL  ---------------------------------------
        If Reponse.Text = Tampon1Ok.Text Then

            ' All display and button are enable or disable accordingly the response given by the user

            Timer1.Stop()
            'Indicate to the user s/he got the response right ( visual informations)
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Nombre2.Visible = True
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            'donne la main pour effectuer une autre opération
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True





            ' the point assigned to this answer will be at pupose in the box at the end

            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If


        ' Case of wrong answer 
        If Reponse.Text <> Tampon1Ok.Text Then

            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'donne la main pour effectuer une autre opération
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            Reponse.Enabled = False


            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If


        ' %%%%%%%%%%%%%---------------  Difference de collecte Resultat entre le premier et N resultats -----------------


        ' A group of instruction used to cypher ( DES algorithm) the infirmation needed to fulfill the database
        'When this part of the program execute itself the data will be fill for the first time in the database


        ' -------DATA STOCK : First collect -----------

        If ListView1.Items.Count = 0 Then

            Dim monItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            monItem.SubItems.Add(NomUtilisateur.Text)
            monItem.SubItems.Add(MatiereFait.Text)
            monItem.SubItems.Add(LessonFait.Text)
            monItem.SubItems.Add(NiveauFait.Text)
            monItem.SubItems.Add(OperationFait.Text)

            Dim monTableauString_Reponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            ' dataStock associated with reponseCoder

            Dim clef1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Security1 As New System.Security.Cryptography.DESCryptoServiceProvider
            Security1.Key = clef1
            Security1.IV = clef1

            Dim codeCode1 As ICryptoTransform = Security1.CreateEncryptor

            Dim monTableauCode_Reponse As Byte() = codeCode1.TransformFinalBlock(monTableauString_Reponse, 0, monTableauString_Reponse.Length)

            reponseCoder = Convert.ToBase64String(monTableauCode_Reponse)

            monItem.SubItems.Add(reponseCoder)

            Dim monTableauString_ReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            ' dataStock associated with reponseOkCoder

            Dim clef2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim Security2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Security2.Key = clef2
            Security2.IV = clef2

            Dim codeCode2 As ICryptoTransform = Security2.CreateEncryptor

            Dim monTableauCode_ReponseOk As Byte() = codeCode2.TransformFinalBlock(monTableauString_ReponseOk, 0, monTableauString_ReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(monTableauCode_ReponseOk)

            monItem.SubItems.Add(reponseOkCoder)

            ' end of Cypher process 

            monItem.SubItems.Add(EnonceFait.Text)
            monItem.SubItems.Add(ReponseEnonce.Text)
            monItem.SubItems.Add(Observation.Text)
            monItem.SubItems.Add(Temps.Text)
            monItem.SubItems.Add(Point.Text)
            monItem.SubItems.Add(Reste.Text)
            monItem.SubItems.Add(ResteOk.Text)

            monItem = Nothing

            ' This part of the program is executed each time the user do any answer to the respect of the scoll administrator function is EXPLAIN IN THE PRE LOG INFORMATION
            '-------DATA STOCK :  N collect ----------------------
        Else
            Dim monItem2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            monItem2.SubItems.Add(NomUtilisateur.Text)
            monItem2.SubItems.Add(MatiereFait.Text)
            monItem2.SubItems.Add(LessonFait.Text)
            monItem2.SubItems.Add(NiveauFait.Text)
            monItem2.SubItems.Add(OperationFait.Text)

            Dim monTableauString_Reponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            ' dataStock associated with reponseCoder

            Dim clef1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Security1 As New System.Security.Cryptography.DESCryptoServiceProvider
            Security1.Key = clef1
            Security1.IV = clef1

            Dim codeCode1 As ICryptoTransform = Security1.CreateEncryptor

            Dim monTableauCode_Reponse As Byte() = codeCode1.TransformFinalBlock(monTableauString_Reponse, 0, monTableauString_Reponse.Length)

            reponseCoder = Convert.ToBase64String(monTableauCode_Reponse)

            monItem2.SubItems.Add(reponseCoder)

            Dim monTableauString_ReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            ' dataStock associated with reponseOkCoder

            Dim clef2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim Security2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Security2.Key = clef2
            Security2.IV = clef2

            Dim codeCode2 As ICryptoTransform = Security2.CreateEncryptor

            Dim monTableauCode_ReponseOk As Byte() = codeCode2.TransformFinalBlock(monTableauString_ReponseOk, 0, monTableauString_ReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(monTableauCode_ReponseOk)

            monItem2.SubItems.Add(reponseOkCoder)

            ' end of Cypher process 

            monItem2.SubItems.Add(EnonceFait.Text)
            monItem2.SubItems.Add(ReponseEnonce.Text)
            monItem2.SubItems.Add(Observation.Text)
            monItem2.SubItems.Add(Temps.Text)
            monItem2.SubItems.Add(Point.Text)
            monItem2.SubItems.Add(Reste.Text)
            monItem2.SubItems.Add(ResteOk.Text)

            monItem2 = Nothing

        End If

        '------------------------------- RE-INITIALISATION DE LA FENETRE  ---------------------------------------------

        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' 
        ' Ecriture du listview1 de l'ensemble du resultat en cours dans le fichier texte 
        '

        Dim file1 As New System.IO.StreamWriter(textfile1)

        For Each sch As ListViewItem In ListView1.Items

            file1.WriteLine(sch.Text + "|" + sch.SubItems(1).Text + "|" + sch.SubItems(2).Text + "|" + sch.SubItems(3).Text + "|" + sch.SubItems(4).Text + "|" + sch.SubItems(5).Text + "|" + sch.SubItems(6).Text + "|" + sch.SubItems(7).Text + "|" + sch.SubItems(8).Text + "|" + sch.SubItems(9).Text + "|" + sch.SubItems(10).Text + "|" + sch.SubItems(11).Text + "|" + sch.SubItems(12).Text + "|" + sch.SubItems(13).Text + "|" + sch.SubItems(14).Text)

        Next
        file1.Close()

        ' Pour donner la main pour effectuer une autre opération
        BtnReponse.Enabled = False

        'Fin 

    End Sub
    '    ----------------------------------------------------------------------------


End Class
