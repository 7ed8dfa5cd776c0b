Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Identification

    '###################################################################################################################
    '###################################################################################################################
    Dim chemin As String
    ''' <summary>
    ''' Paths under the SYVEBEX folder. Users.txt holds one account per line and
    ''' JournalConnexion.txt holds one connection record per line. The two fill functions fall back
    ''' to these paths when they are given an empty path, and the login click writes the journal
    ''' back to textfile2.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Users.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\JournalConnexion.txt"
    ''' <summary>
    ''' This field is read when the form is constructed, so a missing Users.txt makes construction
    ''' throw before Load ever runs.
    ''' </summary>
    Dim Users() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Users.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    ''' <summary>
    ''' Set from columns 3 and 2 of each account row. Load and the login click both write it, and
    ''' each row overwrites it.
    ''' </summary>
    Dim identifiant As String
    Dim MotPasse As String
    Dim NiveauAcces As String

    '###################################################################################################################
    '###################################################################################################################
    Private Sub Identification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load fills ListView1 with accounts and ListView2 with the journal. The login click reads
        ' both lists, so they must be filled here first.
        Me.Text = My.Application.Info.AssemblyName
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' on invoque la fonction fill_treeview, mais, le chemin doit etre different du chemin par défaut
        Fill_TreeView(chemin & "\SYVEBEX\Users.txt", "|")
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.Text = My.Application.Info.AssemblyName
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' on invoque la fonction fill_treeview, mais, le chemin doit etre different du chemin par défaut
        Fill_TreeView2(chemin & "\SYVEBEX\JournalConnexion.txt", "|")
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        For i = 0 To ListView1.Items.Count - 1
            ' After this loop the two fields hold the values of the last account row. The login
            ' click recomputes them for each row.
            NiveauAcces = ListView1.Items.Item(i).SubItems(2).Text
            identifiant = ListView1.Items.Item(i).SubItems(3).Text
        Next
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Activer Focus par Défaut lors de l'ouverture du Formulaire 
        BtnValiderIdentification.Focus()
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        DateConnexion.Text = DateTime.Now
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Sub

    ''' <summary>
    ''' Loads a "|"-separated file into ListView1 as one row per line, with each field as a column.
    ''' For example, "0|x|Admin|user1|&lt;base64&gt;" gives five columns, which the login click
    ''' reads at indexes 2, 3 and 4. Returns True only when reading finishes without an exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\Users.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim item As ListViewItem
        Dim lines As String
        Dim x() As String
        Dim col As ArrayList = New ArrayList
        Dim fOK As Boolean = False
        Try
            lines = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passes, splitting always uses "|".
            sSeperator = "|"
            ' The reader is opened before the File.Exists test, so a missing file throws here. The
            ' Catch then turns that into a False return and leaves ListView1 empty.
            Dim sr As StreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, and the Nothing check keeps that last
                ' read from adding a row. A blank line still becomes a one-column row.
                Do
                    lines = sr.ReadLine
                    If Not lines Is Nothing Then
                        x = lines.Split(sSeperator)
                        item = New ListViewItem(x)
                        ListView1.Items.Add(item)

                    End If
                Loop Until lines Is Nothing
                sr.Close()
            End If
            fOK = True

        Catch ex As Exception

        End Try
        ' Rows added before an exception stay in the list even though False is returned.
        Return fOK
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but it fills ListView2 and falls back to textfile2. Each
    ''' journal line becomes a row of login, date, minutes and an empty fourth field, the layout the
    ''' login click writes.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\Users.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim item As ListViewItem
        Dim lines As String
        Dim x() As String
        Dim col As ArrayList = New ArrayList
        Dim fOK As Boolean = False
        Try
            lines = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim sr As StreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView2.View = View.Details

                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    lines = sr.ReadLine
                    If Not lines Is Nothing Then
                        x = lines.Split(sSeperator)
                        item = New ListViewItem(x)
                        ListView2.Items.Add(item)

                    End If
                Loop Until lines Is Nothing
                sr.Close()
            End If
            fOK = True

        Catch ex As Exception

        End Try
        Return fOK
    End Function

    ''' <summary>
    ''' Only digits and backspace (character code 8) get through, so Val can read the minutes field.
    ''' Text pasted into the field is not filtered by this handler.
    ''' </summary>
    Private Sub TempsConnexion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TempsConnexion.KeyPress

        Dim AllowedValues As Char() = New [Char]() {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
        If Not (AllowedValues.Contains(e.KeyChar)) And Not (Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts the session window's timer and countdown, then checks the typed login and password
    ''' against every account row, enabling session buttons for each matching access level. Last, it
    ''' appends a journal line. The countdown gets minutes times 60: "45" gives 2700, and an empty
    ''' field gives 0 through Val.
    ''' </summary>
    Private Sub BtnValiderIdentification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValiderIdentification.Click

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++ Démarrer le Time Pour Calculer le Temps de Travaille
        InterfaceConnexionstsh.Timer2.Start()
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++ Compte à Rebours Temps de Connexion Equiv à Temps de Travaille
        InterfaceConnexionstsh.TempsDeConnection.Text = Val(TempsConnexion.Text) * 60
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        InterfaceConnexionstsh.Visible = True
        ' The session window is shown and this form hidden before the loop, whatever it finds. The
        ' loop only decides which buttons become enabled.
        Me.Visible = False


        ' Every row is checked, not just the first match, so a login listed under several access
        ' levels gets the union of their buttons. Each row must have columns 2, 3 and 4, or
        ' SubItems throws.
        For i = 0 To ListView1.Items.Count - 1

            NiveauAcces = ListView1.Items.Item(i).SubItems(2).Text
            identifiant = ListView1.Items.Item(i).SubItems(3).Text
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' --- Transformer MotPasse en ByteArray
            Dim base64 As String = ListView1.Items.Item(i).SubItems(4).Text
            ' Column 4 holds the password as Base64 text of DES ciphertext. Text that is not valid
            ' Base64 throws FormatException, which this handler does not catch.
            Dim ByteArray As Byte() = System.Convert.FromBase64String(base64)
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' --- Créer une clé de Byte avec une séquence.
            Dim Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' --- Créer un nouveau DES encryption et decryption Object. 
            Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider

            ' --- Affecter la clé Byte au valeur Key de l'objet DES
            DES.Key = Key
            ' The same 8 bytes serve as both key and IV. DES needs exactly 8 key bytes, which this
            ' ASCII string gives under UTF-8.
            DES.IV = Key
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' --- Decrypter avec l'objet - DES
            Dim ICT As System.Security.Cryptography.ICryptoTransform
            ' Rows are not shared, so a fresh provider and decryptor are made for every account
            ' row.
            ICT = DES.CreateDecryptor ' <--  créer un decryption
            ' Decrypts the whole buffer in one call and strips the padding. Ciphertext not made
            ' with this key and the provider's default CBC mode and PKCS7 padding raises
            ' CryptographicException.
            Dim Ziffer2 As Byte() = ICT.TransformFinalBlock(ByteArray, 0, ByteArray.Length)
            ' The decrypted bytes are read back as UTF-8 so that the text can be compared with
            ' Mdp.Text below.
            MotPasse = System.Text.Encoding.UTF8.GetString(Ziffer2)
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Maternelle/Nursery" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnMF.Enabled = True
                InterfaceConnexionstsh.BtnNursery.Enabled = True
                Me.Visible = False
            End If   '++++++++++++++++++++

            ' Each access level enables only its own pair or single button. Level names must match
            ' the file text exactly, including case.
            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Primaire/Primary" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnPF.Enabled = True
                InterfaceConnexionstsh.BtnPrimary.Enabled = True
                Me.Visible = False
            End If
            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Secondaire/Secondary" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnC1.Enabled = True
                InterfaceConnexionstsh.BtnF1F5.Enabled = True
                Me.Visible = False
            End If
            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Formation" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnInterfaceFormation.Enabled = True
                Me.Visible = False
            End If
            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Questionnaire" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnQuestionnaire.Enabled = True
                Me.Visible = False
            End If
            ' Admin enables every module button plus administration and timetable management.
            If Login.Text = identifiant And Mdp.Text = MotPasse And NiveauAcces = "Admin" Then
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnMF.Enabled = True ' Rendre les Boutons Active sur Cette Form juste si Admin est la
                InterfaceConnexionstsh.BtnNursery.Enabled = True
                InterfaceConnexionstsh.BtnPF.Enabled = True
                InterfaceConnexionstsh.BtnPrimary.Enabled = True
                InterfaceConnexionstsh.BtnC1.Enabled = True
                InterfaceConnexionstsh.BtnF1F5.Enabled = True
                InterfaceConnexionstsh.BtnInterfaceFormation.Enabled = True
                InterfaceConnexionstsh.BtnQuestionnaire.Enabled = True
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnAdministration.Enabled = True
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnQuestionnaire.Enabled = True
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                InterfaceConnexionstsh.BtnGestionEmploiTemps.Enabled = True
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Me.Visible = False
            End If
        Next

        ' Giving only a path overwrites JournalConnexion.txt. The whole of ListView2, old rows
        ' plus the new one, is written back, so the file grows by one line per click.
        Dim sw As New StreamWriter(textfile2)
        ' Both branches add the same row: the login, the connection date set at Load, the minutes
        ' typed, and an empty fourth field.
        If ListView2.Items.Count = 0 Then
            With ListView2.Items.Add(Login.Text)
                .SubItems.Add(DateConnexion.Text)
                .SubItems.Add(TempsConnexion.Text)
                .SubItems.Add("")
            End With
        Else

            With ListView2.Items.Add(Login.Text)
                .SubItems.Add(DateConnexion.Text)
                .SubItems.Add(TempsConnexion.Text)
                .SubItems.Add("")
            End With
        End If
        Dim item As ListViewItem

        For Each item In ListView2.Items
            ' Each row becomes four "|"-joined fields, e.g. "user1|<date>|45|" with the empty last
            ' field. A row loaded with fewer than four columns makes SubItems(3) throw.
            sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text)

        Next

        ' Close flushes the buffered lines to the file.
        sw.Close()

    End Sub
End Class
