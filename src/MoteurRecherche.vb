Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports AxWMPLib


Partial Public Class MoteurRecherche

    Dim chemin As String
    ''' <summary>
    ''' Built from chemin when the form is created; Fill_TreeView1 reads this path only when it is
    ''' called with an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\BDRecherche.txt"

    ''' <summary>
    ''' This initializer reads the whole file when the form object is created, before Load runs, so
    ''' a missing file makes construction throw; each element is one raw line, and Load decrypts the
    ''' first field of each.
    ''' </summary>
    Dim BDRecherche As String() = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\BDRecherche.txt")

    ''' <summary>
    ''' Row index shared by Load and MotAChercher_SelectedIndexChanged; in the handler it is the
    ''' picked list index reused as the ListView1 row index.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    ''' <summary>
    ''' Decoded addresses kept after each selection, one for each of ImageRecherche through
    ''' ImageRecherche5.
    ''' </summary>
    Dim AdresseImage As String
    Dim AdresseImage2 As String
    Dim AdresseImage3 As String
    Dim AdresseImage4 As String
    Dim AdresseImage5 As String

    Dim _AddText As New List(Of String)

    ''' <summary>
    ''' Builds the hidden ListView1 table and the MotAChercher list from the same file in the same
    ''' line order, so list item n and row n describe the same entry; the selection handler depends
    ''' on that alignment.
    ''' </summary>
    Private Sub MoteurRecherche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        ' The Boolean result is ignored here; if reading fails partway, ListView1 may end up with
        ' fewer rows than MotAChercher has items.
        Fill_TreeView1(chemin + "\SYVEBEX\Questionnaire\Devoir\BDRecherche.txt", "|")

        For Each ligne1 As String In BDRecherche

            ' Splitting "A|B|C|D|E|F|G|H|I|J" on "|" gives ten fields, and only field 0 is used
            ' here.
            Dim items2 = Split(ligne1, "|")

            item1 = ListView1.Items(i)

            ' Each field is decoded the same way: Base64 to bytes, then DES decryption using the
            ' eight UTF-8 bytes of the literal as both Key and IV, then UTF-8 text. DES needs
            ' exactly an 8-byte key. With the provider defaults of CBC mode and PKCS7 padding, 16
            ' bytes of ciphertext (24 Base64 characters) yield 8 to 15 bytes of plaintext. Bad
            ' Base64 raises FormatException and bad padding raises CryptographicException, and
            ' neither is caught, so either aborts Load.
            Dim BaseDeDonnee As Byte() = System.Convert.FromBase64String(items2(0))
            Dim MotDePasse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim Crypt As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            Crypt.Key = MotDePasse
            Crypt.IV = MotDePasse
            Dim Decryptage_Transformation As ICryptoTransform = Crypt.CreateDecryptor()
            Dim Text_clair As Byte() = Decryptage_Transformation.TransformFinalBlock(BaseDeDonnee, 0, BaseDeDonnee.Length)
            ' Text is set before the item is added, so once the loop ends the box shows the last
            ' decoded entry.
            MotAChercher.Text = Encoding.UTF8.GetString(Text_clair)
            MotAChercher.Items.Add(MotAChercher.Text)

        Next

        ' Both lists stay hidden and serve only as a data store for the selection handler.
        ListView1.Visible = False
        ListView2.Visible = False
        Masquer.Visible = True

    End Sub

    ''' <summary>
    ''' Adds one ListView1 row for each line of the file, blank lines included. Building a
    ''' ListViewItem from a String array makes the first string the row Text and the rest subitems,
    ''' so SubItems(n) holds field n. Returns True only when no exception occurred; a caught
    ''' exception leaves the rows already added in place.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeArticle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aStrings As String()
        Dim aTableau As New ArrayList
        Dim bRet As Boolean = False

        Try
            Dim sLine As String = ""
            Dim oReader As StreamReader
            ' An empty path falls back on textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is always replaced with "|", and CChar keeps only its first
            ' character.
            sSeperator = "|"
            oReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop; that final Nothing
                ' is never added as a row.
                Do
                    sLine = oReader.ReadLine()
                    If Not sLine Is Nothing Then

                        aStrings = sLine.Split(CChar(sSeperator))
                        Dim container As ListViewItem
                        container = New ListViewItem(aStrings)
                        ListView1.Items.Add(container)

                    End If
                Loop While Not (sLine Is Nothing)
                oReader.Close()
            End If

            bRet = True
        Catch ex As Exception
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Hides Masquer, then decodes columns 1 through 9 of the matching row into four text boxes and
    ''' five image addresses, and passes each address to RemplacerImage. The row needs at least ten
    ''' fields, or SubItems(n) throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub MotAChercher_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotAChercher.SelectedIndexChanged

        Masquer.Visible = False

        ' The picked index names the right row only because Load filled both lists from the same
        ' lines in the same order.
        i = MotAChercher.SelectedIndex
        item1 = ListView1.Items(i)

        ' Column 1 goes to MotFrancais, 2 to DefFrancais, 3 to MotAnglais and 4 to DefAnglais,
        ' each through the same Base64 and DES pipeline as in Load, with a new provider for each
        ' field.
        Dim Valeur_Mot_Francais As Byte() = System.Convert.FromBase64String(item1.SubItems(1).Text)
        Dim Cle_Mot_Francais As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim Crypt_Mot_Francais As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        Crypt_Mot_Francais.Key = Cle_Mot_Francais
        Crypt_Mot_Francais.IV = Cle_Mot_Francais
        Dim Decryptage_Mot_Francais As ICryptoTransform = Crypt_Mot_Francais.CreateDecryptor()
        Dim Text_clair_Mot_Francais As Byte() = Decryptage_Mot_Francais.TransformFinalBlock(Valeur_Mot_Francais, 0, Valeur_Mot_Francais.Length)
        MotFrancais.Text = Encoding.UTF8.GetString(Text_clair_Mot_Francais)

        Dim Valeur_Definition_Francais As Byte() = System.Convert.FromBase64String(item1.SubItems(2).Text)
        Dim Cle_Definition_Francais As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim Crypt_Definition_Francais As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        Crypt_Definition_Francais.Key = Cle_Definition_Francais
        Crypt_Definition_Francais.IV = Cle_Definition_Francais
        Dim Decryptage_Definition_Francais As ICryptoTransform = Crypt_Definition_Francais.CreateDecryptor()
        Dim Text_clair_Definition_Francais As Byte() = Decryptage_Definition_Francais.TransformFinalBlock(Valeur_Definition_Francais, 0, Valeur_Definition_Francais.Length)
        DefFrancais.Text = Encoding.UTF8.GetString(Text_clair_Definition_Francais)

        Dim Valeur_Mot_Anglais As Byte() = System.Convert.FromBase64String(item1.SubItems(3).Text)
        Dim Cle_Mot_Anglais As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim Crypt_Mot_Anglais As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        Crypt_Mot_Anglais.Key = Cle_Mot_Anglais
        Crypt_Mot_Anglais.IV = Cle_Mot_Anglais
        Dim Decryptage_Mot_Anglais As ICryptoTransform = Crypt_Mot_Anglais.CreateDecryptor()
        Dim Text_clair_Mot_Anglais As Byte() = Decryptage_Mot_Anglais.TransformFinalBlock(Valeur_Mot_Anglais, 0, Valeur_Mot_Anglais.Length)
        MotAnglais.Text = Encoding.UTF8.GetString(Text_clair_Mot_Anglais)

        Dim Valeur_Definition_Anglais As Byte() = System.Convert.FromBase64String(item1.SubItems(4).Text)
        Dim Cle_Definition_Anglais As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim Crypt_Definition_Anglais As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        Crypt_Definition_Anglais.Key = Cle_Definition_Anglais
        Crypt_Definition_Anglais.IV = Cle_Definition_Anglais
        Dim Decryptage_Definition_Anglais As ICryptoTransform = Crypt_Definition_Anglais.CreateDecryptor()
        Dim Text_clair_Definition_Anglais As Byte() = Decryptage_Definition_Anglais.TransformFinalBlock(Valeur_Definition_Anglais, 0, Valeur_Definition_Anglais.Length)
        DefAnglais.Text = Encoding.UTF8.GetString(Text_clair_Definition_Anglais)

        ' Columns 5 to 9 become the five addresses. All of them are decoded before any image is
        ' replaced, so a failure in column 9 leaves every image unchanged while the text boxes
        ' already show the new entry.
        Dim AdresseImage_B64 As Byte() = System.Convert.FromBase64String(item1.SubItems(5).Text)
        Dim MotDePasseAdresseImage As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim CryptAdresseImage As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        CryptAdresseImage.Key = MotDePasseAdresseImage
        CryptAdresseImage.IV = MotDePasseAdresseImage
        Dim Decryptage_AdresseImage As ICryptoTransform = CryptAdresseImage.CreateDecryptor()
        Dim Text_clairAdresseImage As Byte() = Decryptage_AdresseImage.TransformFinalBlock(AdresseImage_B64, 0, AdresseImage_B64.Length)
        AdresseImage = Encoding.UTF8.GetString(Text_clairAdresseImage)

        Dim AdresseImage2_B64 As Byte() = System.Convert.FromBase64String(item1.SubItems(6).Text)
        Dim MotDePasseAdresseImage2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim CryptAdresseImage2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        CryptAdresseImage2.Key = MotDePasseAdresseImage2
        CryptAdresseImage2.IV = MotDePasseAdresseImage2
        Dim Decryptage_AdresseImage2 As ICryptoTransform = CryptAdresseImage2.CreateDecryptor()
        Dim Text_clairAdresseImage2 As Byte() = Decryptage_AdresseImage2.TransformFinalBlock(AdresseImage2_B64, 0, AdresseImage2_B64.Length)
        AdresseImage2 = Encoding.UTF8.GetString(Text_clairAdresseImage2)

        Dim AdresseImage3_B64 As Byte() = System.Convert.FromBase64String(item1.SubItems(7).Text)
        Dim MotDePasseAdresseImage3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim CryptAdresseImage3 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        CryptAdresseImage3.Key = MotDePasseAdresseImage3
        CryptAdresseImage3.IV = MotDePasseAdresseImage3
        Dim Decryptage_AdresseImage3 As ICryptoTransform = CryptAdresseImage3.CreateDecryptor()
        Dim Text_clairAdresseImage3 As Byte() = Decryptage_AdresseImage3.TransformFinalBlock(AdresseImage3_B64, 0, AdresseImage3_B64.Length)
        AdresseImage3 = Encoding.UTF8.GetString(Text_clairAdresseImage3)

        Dim AdresseImage4_B64 As Byte() = System.Convert.FromBase64String(item1.SubItems(8).Text)
        Dim MotDePasseAdresseImage4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim CryptAdresseImage4 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        CryptAdresseImage4.Key = MotDePasseAdresseImage4
        CryptAdresseImage4.IV = MotDePasseAdresseImage4
        Dim Decryptage_AdresseImage4 As ICryptoTransform = CryptAdresseImage4.CreateDecryptor()
        Dim Text_clairAdresseImage4 As Byte() = Decryptage_AdresseImage4.TransformFinalBlock(AdresseImage4_B64, 0, AdresseImage4_B64.Length)
        AdresseImage4 = Encoding.UTF8.GetString(Text_clairAdresseImage4)

        Dim AdresseImage5_B64 As Byte() = System.Convert.FromBase64String(item1.SubItems(9).Text)
        Dim MotDePasseAdresseImage5 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim CryptAdresseImage5 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
        CryptAdresseImage5.Key = MotDePasseAdresseImage5
        CryptAdresseImage5.IV = MotDePasseAdresseImage5
        Dim Decryptage_AdresseImage5 As ICryptoTransform = CryptAdresseImage5.CreateDecryptor()
        Dim Text_clairAdresseImage5 As Byte() = Decryptage_AdresseImage5.TransformFinalBlock(AdresseImage5_B64, 0, AdresseImage5_B64.Length)
        AdresseImage5 = Encoding.UTF8.GetString(Text_clairAdresseImage5)

        ' Pairs each image control with its address in column order, 5 through 9; these calls run
        ' only after all nine fields have decoded.
        RemplacerImage(ImageRecherche, AdresseImage)
        RemplacerImage(ImageRecherche2, AdresseImage2)
        RemplacerImage(ImageRecherche3, AdresseImage3)
        RemplacerImage(ImageRecherche4, AdresseImage4)
        RemplacerImage(ImageRecherche5, AdresseImage5)

    End Sub


End Class
