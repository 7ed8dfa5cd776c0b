Imports System.IO
Imports System.Security.Cryptography ' ----> option pour declarer les fonctions de cryptage

Public Class EnregistrerUsers
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Users.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\ListeRoles.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\EnregistrerEnfant.txt"
    Dim ListeRoles() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\ListeRoles.txt")
    Dim EnregistrerEnfant() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\EnregistrerEnfant.txt")
    Dim i, y As Integer
    Dim MotDePasse As String
    Dim item1, item2, item3, item4 As ListViewItem
    Dim mdp As String
    Private Sub EnregistrerUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName  ' charger l'affichage du nom de l'assembly
        Call Fill_TreeView(chemin & "\SYVEBEX\Users.txt", "|")
        Me.Text = My.Application.Info.AssemblyName  ' charger l'affichage du nom de l'assembly
        Call Fill_TreeView3(chemin & "\SYVEBEX\ListeRoles.txt", "|")
        Me.Text = My.Application.Info.AssemblyName  ' charger l'affichage du nom de l'assembly
        Call Fill_TreeView4(chemin & "\SYVEBEX\EnregistrerEnfant.txt", "|")
        For Each line As String In ListeRoles
            Dim values() As String = Split(line, "|")
            item1 = ListView3.Items.Item(y)
            Colonne3.Items.Add(values(0))
        Next
        For Each line As String In EnregistrerEnfant
            Dim values() As String = Split(line, "|")
            item4 = ListView4.Items.Item(y)
            Colonne2.Items.Add(values(1) & " " & values(2))
        Next
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        Colonne1.Text = (i + 1.ToString())
    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\Users.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayReadLine() As String
        Dim objNodes As New ArrayList()
        Dim bSuccess As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            Dim sRead As StreamReader = New StreamReader(sPath)
            'La lecture
            If System.IO.File.Exists(sPath) Then
                Dim li As ListViewItem
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = sRead.ReadLine
                    If Not line Is Nothing Then
                        arrayReadLine = line.Split(sSeperator)
                        li = New ListViewItem(arrayReadLine)
                        ListView1.Items.Add(li)
                    End If
                Loop Until line Is Nothing
                sRead.Close()
            End If
            bSuccess = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return bSuccess
    End Function
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeRoles.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayReadLine() As String
        Dim objNodes As New ArrayList()
        Dim bSuccess As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim sRead As StreamReader = New StreamReader(sPath)
            'La lecture
            If System.IO.File.Exists(sPath) Then
                Dim li As ListViewItem
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    line = sRead.ReadLine
                    If Not line Is Nothing Then
                        arrayReadLine = line.Split(sSeperator)
                        li = New ListViewItem(arrayReadLine)
                        ListView3.Items.Add(li)
                    End If
                Loop Until line Is Nothing
                sRead.Close()
            End If
            bSuccess = True
        Catch ex As Exception

        End Try
        Return bSuccess
    End Function
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeRoles.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayReadLine() As String
        Dim objNodes As New ArrayList()
        Dim bSuccess As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim sRead As StreamReader = New StreamReader(sPath)
            'La lecture
            If System.IO.File.Exists(sPath) Then
                Dim li As ListViewItem
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    line = sRead.ReadLine
                    If Not line Is Nothing Then
                        arrayReadLine = line.Split(sSeperator)
                        li = New ListViewItem(arrayReadLine)
                        ListView4.Items.Add(li)
                    End If
                Loop Until line Is Nothing
                sRead.Close()
            End If
            bSuccess = True
        Catch ex As Exception

        End Try
        Return bSuccess
    End Function
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = li.Text
            Colonne2.Text = li.SubItems(1).Text
            Colonne3.Text = li.SubItems(2).Text
            Colonne4.Text = li.SubItems(3).Text
            'pour décrypter
            Dim plaintext As Byte() = System.Convert.FromBase64String(li.SubItems(4).Text)
            Dim encKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123") ' cle dans la methode
            Dim myDES As New DESCryptoServiceProvider ' creer un cryptage de type DES
            myDES.Key = encKey ' affecter a DES la cle de cryptage que nous avons dans la methode encKey
            myDES.IV = encKey ' pour DES la cle est a fois de cryptage est de decryptage --> obligatoire pour cet algo
            Dim myDESdecrypt As ICryptoTransform = myDES.CreateDecryptor 'Création du déchiffreur
            Dim maley As Byte() = myDESdecrypt.TransformFinalBlock(plaintext, 0, plaintext.Length) 'conversion des données
            Colonne5.Text = System.Text.Encoding.UTF8.GetString(maley)
        End If
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim reponse As DialogResult
        reponse = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If reponse = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        For i = 0 To ListView1.Items.Count - 1
            Colonne1.Text = i + 1.ToString()
        Next
        If ListView1.Items.Count = 0 Then
            With ListView1
                item1 = .Items.Add(Colonne1.Text)
                item1.SubItems.Add(Colonne2.Text)
                item1.SubItems.Add(Colonne3.Text)
                item1.SubItems.Add(Colonne4.Text)
                Dim encKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123") ' cle dans la methode
                Dim myDES As New DESCryptoServiceProvider ' creer un cryptage de type DES
                myDES.Key = encKey ' affecter a DES la cle de cryptage que nous avons dans la methode encKey
                myDES.IV = encKey ' pour DES la cle est a fois de cryptage est de decryptage --> obligatoire pour cet algo
                Dim myDESencrypt As ICryptoTransform = myDES.CreateEncryptor ' Création du cryptage
                Dim maText As String = Colonne5.Text 'mettre dans une variable le contenu de la colonne repertoire
                Dim maTextcrypt As Byte() = myDESencrypt.TransformFinalBlock(System.Text.Encoding.UTF8.GetBytes(maText), 0, System.Text.Encoding.UTF8.GetBytes(maText).Length) ' cryptage du contenu dans la variable mata
                Dim strbase64 As String = Convert.ToBase64String(maTextcrypt)
                MotDePasse = strbase64
                item1.SubItems.Add(MotDePasse)
                item1 = Nothing
            End With
        Else
            With ListView1
                item1 = .Items.Add(Colonne1.Text)
                item1.SubItems.Add(Colonne2.Text)
                item1.SubItems.Add(Colonne3.Text)
                item1.SubItems.Add(Colonne4.Text)
                Dim encKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123") ' cle dans la methode
                Dim myDES As New DESCryptoServiceProvider ' creer un cryptage de type DES
                myDES.Key = encKey ' affecter a DES la cle de cryptage que nous avons dans la methode encKey
                myDES.IV = encKey ' pour DES la cle est a fois de cryptage est de decryptage --> obligatoire pour cet algo
                Dim myDESencrypt As ICryptoTransform = myDES.CreateEncryptor ' Création du cryptage
                Dim maText As String = Colonne5.Text 'mettre dans une variable le contenu de la colonne repertoire
                Dim maTextcrypt As Byte() = myDESencrypt.TransformFinalBlock(System.Text.Encoding.UTF8.GetBytes(maText), 0, System.Text.Encoding.UTF8.GetBytes(maText).Length) ' cryptage du contenu dans la variable mata
                Dim strbase64 As String = Convert.ToBase64String(maTextcrypt)
                MotDePasse = strbase64
                item1.SubItems.Add(MotDePasse)
                item1 = Nothing
            End With
        End If
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        Colonne1.Text = (i + 1.ToString())
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True

        Using writer As New StreamWriter(textfile1)
        Dim lvitem As ListViewItem

        For Each lvitem In ListView1.Items
            writer.WriteLine(lvitem.Text & "|" & lvitem.SubItems(1).Text & "|" & lvitem.SubItems(2).Text _
             & "|" & lvitem.SubItems(3).Text & "|" & lvitem.SubItems(4).Text)
        Next
        End Using
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            li.Remove()
        End If
    End Sub
    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            li.Text = Colonne1.Text
            li.SubItems(1).Text = Colonne2.Text
            li.SubItems(2).Text = Colonne3.Text
            li.SubItems(3).Text = Colonne4.Text
            'pour crypter
            Dim encKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123") ' cle dans la methode
            Dim myDES As New DESCryptoServiceProvider ' creer un cryptage de type DES
            myDES.Key = encKey ' affecter a DES la cle de cryptage que nous avons dans la methode encKey
            myDES.IV = encKey ' pour DES la cle est a fois de cryptage est de decryptage --> obligatoire pour cet algo
            Dim myDESencrypt As ICryptoTransform = myDES.CreateEncryptor ' Création du cryptage
            Dim maText As String = Colonne5.Text 'mettre dans une variable le contenu de la colonne repertoire
            Dim maTextcrypt As Byte() = myDESencrypt.TransformFinalBlock(System.Text.Encoding.UTF8.GetBytes(maText), 0, System.Text.Encoding.UTF8.GetBytes(maText).Length) ' cryptage du contenu dans la variable mata
            Dim strbase64 As String = Convert.ToBase64String(maTextcrypt)
            li.SubItems(4).Text = strbase64
        End If
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        Colonne1.Text = (i + 1.ToString())
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
    End Sub
    Private Sub Colonne2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne2.SelectedIndexChanged, Colonne2.TextChanged
        Colonne4.Text = Colonne2.Text
    End Sub
End Class
