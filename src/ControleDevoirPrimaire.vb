Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The teacher's review of the primary homework: every row of GestionDevoirPrimaire.txt, with the
''' pupil's answer and the expected answer decrypted under the key the exercise forms write with.
''' </summary>
Public Class ControleDevoirPrimaire
    Dim chemin As String

    Private Sub ControleDevoirPrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\" & Fichier, "|")
    End Sub

    ''' <summary>The homework log this review reads; the secondary and nursery reviews name theirs.</summary>
    Protected Overridable ReadOnly Property Fichier As String
        Get
            Return "GestionDevoirPrimaire.txt"
        End Get
    End Property

    ''' <summary>
    ''' One row a line, fields split on sSeperator; fields 6 and 7 (answer given, expected answer)
    ''' are shown decrypted. A missing file leaves the list empty.
    ''' </summary>
    Private Function Fill_TreeView(ByVal sPath As String, ByVal sSeperator As String) As Boolean
        Dim sLine() As String
        Dim fOk As Boolean = False
        ListView1.Items.Clear()
        Try
            Dim oReader As New StreamReader(sPath)
            Dim sBuffer As String = oReader.ReadLine()
            Do While sBuffer IsNot Nothing
                sLine = sBuffer.Split(sSeperator)
                If sLine.Length > 7 Then
                    sLine(6) = Decoder(sLine(6))
                    sLine(7) = Decoder(sLine(7))
                End If
                ListView1.Items.Add(New ListViewItem(sLine))
                sBuffer = oReader.ReadLine()
            Loop
            oReader.Close()
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function

    Private Function Decoder(ByVal texteCoder As String) As String
        Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
        Dim des As New DESCryptoServiceProvider
        des.Key = key
        des.IV = key
        Dim octets As Byte() = Convert.FromBase64String(texteCoder)
        Dim clair As Byte() = des.CreateDecryptor.TransformFinalBlock(octets, 0, octets.Length)
        Return Encoding.UTF8.GetString(clair)
    End Function

End Class
