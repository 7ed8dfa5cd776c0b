Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class C1DevoirAngle

    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Hold the Base64 text of the last encrypted pupil answer and expected answer. Each submission
    ''' overwrites them before they are added to the new ListView1 row.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' C1DevoirAngle_Load sets these angles and BtnReponse_Click reads them to build the worked
    ''' explanation. Only the angles of the figure drawn on this load hold current values.
    ''' </summary>
    Private angleA As Double
    Private angleB As Double
    Private angleC As Double
    Private angleBAE As Double
    Private angleBAC As Double
    Private angleCAE As Double
    Private angleDAE As Double
    Private angleCAD As Double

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

    ''' <summary>
    ''' Fills ListView6 with one item per line of a pipe-separated file, each field becoming a
    ''' column. C1DevoirAngle_Load then takes rows 0 to 2 as the image paths of the three figures.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rArray() As String
        Dim arrInput As New ArrayList
        Dim rReturn As Boolean = False
        Try
            Dim lLine As String = ""
            ' An empty path falls back to textfile6.
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            ' The separator is always reset to "|", so any value passed in is ignored.
            sSeperator = "|"
            Dim vItems As ListViewItem
            ' The reader is opened before the existence check, so a missing file throws here. The
            ' message is shown and ListView6 stays empty.
            Dim fileReaderC As New System.IO.StreamReader(sPath)

            ' Read the text line in the file as long as it holds records

            If System.IO.File.Exists(sPath) Then
                ' Fill the list with items
                ListView6.View = View.Details
                ListView6.GridLines = True

                ListView6.FullRowSelect = True

                Do
                    lLine = fileReaderC.ReadLine()
                    ' ReadLine returns Nothing at end of file. A blank line still adds an item
                    ' with one empty field.
                    If Not lLine Is Nothing Then
                        rArray = lLine.Split(sSeperator)
                        vItems = New ListViewItem(rArray)
                        ListView6.Items.Add(vItems)
                    End If
                Loop While Not lLine Is Nothing

                fileReaderC.Close()
            End If
            ' True only means no exception was raised. An existing but empty file still returns
            ' True.
            rReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return rReturn
    End Function

    ''' <summary>
    ''' Shows the worked answer, marks the pupil right or wrong, appends a 15-column record to
    ''' ListView1 and rewrites the whole list to textfile1. It depends on the Indice boxes, the
    ''' angle fields and Tampon1Ok set by C1DevoirAngle_Load.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The Indice text boxes are compared with numbers through implicit conversion. Indice1
        ' picks the figure, then Indice2, Indice3 or Indice4 picks the question, matching the
        ' draws in the load. For example, Indice1 = 0, Indice2 = 0 and angleB = 27 give "L'angle C
        ' vaut : 90° - 27° = 63°".
        If Indice1.Text = 0 And Indice2.Text = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The pupil's typed answer is kept in EnonceFait, so it goes into the record's
            ' statement column.
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "L'angle C vaut : " & 90 & "° - " & angleB & "° = " & ReponseOk.Text
        End If
        If Indice1.Text = 0 And Indice2.Text = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "L'angle B vaut : " & 90 & "° - " & angleC & "° = " & ReponseOk.Text
        End If
        If Indice1.Text = 1 And Indice3.Text = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "L'angle C vaut : " & 180 & "° - (" & angleA & "° + " & angleB & "°)  = " & ReponseOk.Text
        End If
        If Indice1.Text = 1 And Indice3.Text = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "L'angle B vaut : " & 180 & "° - (" & angleA & "° + " & angleC & "°)  = " & ReponseOk.Text
        End If
        If Indice1.Text = 1 And Indice3.Text = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = "L'angle A vaut : " & 180 & "° - (" & angleB & "° + " & angleC & "°)  = " & ReponseOk.Text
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
        ' This is an exact string comparison with the expected answer, which includes the degree
        ' sign. "63°" matches, but "63" or " 63°" counts as wrong.
        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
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
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            ' Row 0 of the options list holds the observation and points for a right answer. Row 1
            ' holds those for a wrong one.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' The text fields convert implicitly to numbers. The time taken is the starting
            ' countdown from row 0, column 2, minus what Chrono still shows. For example, 60 - 45
            ' gives 15.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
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
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Both outcomes read the starting time from row 0, whichever row supplies the
            ' observation.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        Dim lvi As ListViewItem
        ' Both branches build the same row, so the result does not depend on whether the list was
        ' empty. Column order is date, user, subject, lesson, level, question, encrypted answer,
        ' encrypted expected answer, EnonceFait, explanation, observation, time, points, Reste,
        ' ResteOk.
        If ListView1.Items.Count = 0 Then
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)

            Dim reponseC As Byte()
            Dim bar As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim sel As Byte() = Encoding.UTF8.GetBytes("abcde123")
            ' DES with the same fixed bytes as key and IV is deterministic. Equal answer texts
            ' therefore always produce equal Base64 strings, and the expected answer column uses
            ' the same transform.
            Dim crypt As New DESCryptoServiceProvider()
            crypt.Key = sel
            crypt.IV = sel
            Dim cryptic As ICryptoTransform = crypt.CreateEncryptor()
            reponseC = cryptic.TransformFinalBlock(bar, 0, bar.Length)
            reponseCoder = Convert.ToBase64String(reponseC)
            lvi.SubItems.Add(reponseCoder)

            Dim reponseOkC As Byte()
            Dim barOK As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim selOK As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptOK As New DESCryptoServiceProvider()
            cryptOK.Key = selOK
            cryptOK.IV = selOK
            Dim crypticOK As ICryptoTransform = cryptOK.CreateEncryptor()
            reponseOkC = crypticOK.TransformFinalBlock(barOK, 0, barOK.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkC)
            lvi.SubItems.Add(reponseOkCoder)

            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reste.Text)
            lvi.SubItems.Add(ResteOk.Text)
            lvi = Nothing
        Else
            ' This branch duplicates the empty-list branch, so a change to the record layout must
            ' be made in both.
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)


            Dim reponseC As Byte()
            Dim bar As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim sel As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim crypt As New DESCryptoServiceProvider()
            crypt.Key = sel
            crypt.IV = sel
            Dim cryptic As ICryptoTransform = crypt.CreateEncryptor()
            reponseC = cryptic.TransformFinalBlock(bar, 0, bar.Length)
            reponseCoder = Convert.ToBase64String(reponseC)
            lvi.SubItems.Add(reponseCoder)

            Dim reponseOkC As Byte()
            Dim barOK As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim selOK As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptOK As New DESCryptoServiceProvider()
            cryptOK.Key = selOK
            cryptOK.IV = selOK
            Dim crypticOK As ICryptoTransform = cryptOK.CreateEncryptor()
            reponseOkC = crypticOK.TransformFinalBlock(barOK, 0, barOK.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkC)
            lvi.SubItems.Add(reponseOkCoder)

            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reste.Text)
            lvi.SubItems.Add(ResteOk.Text)
            lvi = Nothing
        End If


        ' Clears the entry fields and refreshes the date and user for the next record. This
        ' happens after the row has already captured their values.
        DateDuJour.Text = System.DateTime.Now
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

        ' StreamWriter with a path overwrites the file. Every row of ListView1, including rows
        ' loaded at start, is written back pipe-joined. Each row must have at least 15 columns, or
        ' the SubItems indexing throws and the writer is left open.
        Dim tw As New StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            tw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        tw.Close()
        ' Disabling the button allows one submission per question until the form is loaded again.
        BtnReponse.Enabled = False

    End Sub

End Class
