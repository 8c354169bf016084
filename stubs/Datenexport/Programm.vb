' Stand-in for the shop system's data export (a host program): it encrypts a plain DtsMat XML file
' into MaT.xml with TripleDES under a key that Rfc2898DeriveBytes derives from the password and eight
' zero bytes, the format that MaT reads.
' Aufruf: Datenexport.exe <Klartextdatei> <Zieldatei MaT.xml> <Passwort>
Imports System.IO
Imports System.Security.Cryptography

Public Module Programm
    Function Main(Args As String()) As Integer
        If Args.Length <> 3 Then
            Console.Error.WriteLine("Aufruf: Datenexport.exe <Klartextdatei> <Zieldatei> <Passwort>")
            Return 1
        End If
        Dim KeyGenerator As New Rfc2898DeriveBytes(Args(2), New Byte() {0, 0, 0, 0, 0, 0, 0, 0})
        Dim Provider As New TripleDESCryptoServiceProvider
        Provider.Key = KeyGenerator.GetBytes(Provider.KeySize \ 8)
        Provider.IV = KeyGenerator.GetBytes(Provider.BlockSize \ 8)
        Using Ziel As New FileStream(Args(1), FileMode.Create),
              Verschluesselt As New CryptoStream(Ziel, Provider.CreateEncryptor, CryptoStreamMode.Write)
            Dim Klartext = File.ReadAllBytes(Args(0))
            Verschluesselt.Write(Klartext, 0, Klartext.Length)
        End Using
        Return 0
    End Function
End Module
