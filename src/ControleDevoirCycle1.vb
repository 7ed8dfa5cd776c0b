Public Class ControleDevoirCycle1

    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"

    Private Sub ControleDevoirCycle1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'le fichier txt contient les devoirs faits par les élèves du secondaire
        'et leur corrigé qui vont etre lus et générés dans le listview1
        Fill_TreeView(textfile1, "|")
    End Sub

    ' Permet de remplir le listview avec le fichier texte des devoirs
    ' la réponse de l'élève (colonne 7) et la bonne réponse (colonne 8) sont décryptées
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As System.IO.StreamReader
        Dim s As String
        Try
            ListView1.Items.Clear()
            objReader = New System.IO.StreamReader(sPath)
            Do
                s = objReader.ReadLine
                If Not s Is Nothing Then
                    sLine = s.Split(sSeperator)
                    sLine(6) = Decrypter(sLine(6))
                    sLine(7) = Decrypter(sLine(7))
                    item = New ListViewItem(sLine)
                    ListView1.Items.Add(item)
                End If
            Loop Until s Is Nothing
            objReader.Close()
            b = True
        Catch ex As Exception

        End Try
        Return b
    End Function

    ' Décryptage DES d'une réponse avec la clé des devoirs
    Private Function Decrypter(ByVal reponseCoder As String) As String
        Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        des.Key = cle
        des.IV = cle
        Dim code As Byte() = Convert.FromBase64String(reponseCoder)
        Dim texte As Byte() = des.CreateDecryptor().TransformFinalBlock(code, 0, code.Length)
        Return System.Text.Encoding.UTF8.GetString(texte)
    End Function
End Class
