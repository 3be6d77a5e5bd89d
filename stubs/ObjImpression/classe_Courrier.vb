' Stand-in for the print library's classe_Courrier (hand-off to a third-party mail program): writes the message as an .eml file into outbox\ beside the program.
Imports System.Globalization
Imports System.IO
Imports System.Net.Mail
Imports System.Text

Namespace Global.Avetech_ObjImpression64

    Public Class classe_Courrier

        Private ReadOnly Destinataires As New List(Of String)

        ' Une ou plusieurs adresses, séparées par "," ou ";"
        Public Sub AjoutDestinataire(ByVal strAdresses As String)
            For Each a As String In (strAdresses & "").Split(","c, ";"c)
                If Trim(a) <> "" Then Destinataires.Add(New MailAddress(Trim(a)).ToString())
            Next
        End Sub

        ' Dépose le message (mode 1 : message à envoyer) dans outbox ; lève une exception en cas d'échec
        Public Sub EnvoiCourrier(ByVal mode As Integer, ByVal strSujet As String, ByVal strCorps As String)
            If Destinataires.Count = 0 Then Throw New InvalidOperationException("Aucun destinataire")
            Dim strSujetEnc As String = (strSujet & "").Replace(vbCr, " ").Replace(vbLf, " ")
            If strSujetEnc.Any(Function(c) AscW(c) > 127) Then strSujetEnc = "=?utf-8?B?" & Convert.ToBase64String(Encoding.UTF8.GetBytes(strSujetEnc)) & "?="
            Dim sb As New StringBuilder
            sb.Append("X-Unsent: 1" & vbCrLf)
            sb.Append("To: " & String.Join(", ", Destinataires) & vbCrLf)
            sb.Append("Subject: " & strSujetEnc & vbCrLf)
            sb.Append("Date: " & DateTimeOffset.Now.ToString("ddd, dd MMM yyyy HH:mm:ss ", CultureInfo.InvariantCulture) & DateTimeOffset.Now.ToString("zzz").Replace(":", "") & vbCrLf)
            sb.Append("MIME-Version: 1.0" & vbCrLf)
            sb.Append("Content-Type: text/plain; charset=utf-8" & vbCrLf)
            sb.Append("Content-Transfer-Encoding: 8bit" & vbCrLf & vbCrLf)
            sb.Append((strCorps & "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf) & vbCrLf)
            Dim strDossier As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outbox")
            Directory.CreateDirectory(strDossier)
            File.WriteAllText(Path.Combine(strDossier, Now.ToString("yyyyMMdd-HHmmss-") & Guid.NewGuid().ToString("N").Substring(0, 8) & ".eml"), sb.ToString(), New UTF8Encoding(False))
        End Sub

    End Class

End Namespace
