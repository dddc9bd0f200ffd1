' Encrypts and decrypts password strings with Rijndael, using the MD5 hash of the string given to
' the constructor as the key. Encryption creates a new random IV, writes it ahead of the
' ciphertext and returns both together as Base64. Decryption reads the first 16 bytes back as the
' IV and decrypts the rest. Either method returns the text "false" if any step throws.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Public Class passwordcrypt

    Dim skey As String

    Sub New(ByVal key As String)
        Me.skey = key
    End Sub

    Function passwortverschluesseln(ByVal PasswortinKlarext As String) As String


        Try
            Dim cryptalg As New RijndaelManaged
            Dim md5 As New MD5CryptoServiceProvider

            ' MD5 yields 16 bytes, so the Rijndael key is 128-bit.
            Dim ckey() As Byte = md5.ComputeHash(Encoding.UTF8.GetBytes(skey))

            md5.Clear()

            cryptalg.Key = ckey
            cryptalg.GenerateIV()


            Dim IV() As Byte = cryptalg.IV

            Dim ms As New MemoryStream

            ' The IV is written before the CryptoStream is attached, so it stays unencrypted at
            ' the front of the output, where decryption expects it.
            ms.Write(IV, 0, IV.Length)

            Dim objcs As New CryptoStream(ms, cryptalg.CreateEncryptor, CryptoStreamMode.Write)

            Dim data() As Byte = Encoding.UTF8.GetBytes(PasswortinKlarext)

            objcs.Write(data, 0, data.Length)

            objcs.FlushFinalBlock()

            Dim ergebnis As String = Convert.ToBase64String(ms.ToArray)

            objcs.Close()
            cryptalg.Clear()

            Return ergebnis

        Catch ex As Exception

            Return "false"


        End Try

    End Function


    Function passwortentschluesseln(ByVal verschluesseltespasswort As String) As String
        Try
            Dim cryptalg As New RijndaelManaged

            Dim blocksize As Integer = 16

            Dim md5 As New MD5CryptoServiceProvider

            Dim ckey() As Byte = md5.ComputeHash(Encoding.UTF8.GetBytes(skey))

            md5.Clear()

            Dim encbytes As Byte() = Convert.FromBase64String(verschluesseltespasswort)

            Dim ms As New MemoryStream(encbytes)
            Dim iv(15) As Byte
            ms.Read(iv, 0, blocksize)
            cryptalg.IV = iv
            cryptalg.Key = ckey

            Dim objcs As New CryptoStream(ms, cryptalg.CreateDecryptor, CryptoStreamMode.Read)

            ' A VB array bound is its upper index, so a 48-byte input gives a 33-byte buffer;
            ' count keeps only the bytes actually read.
            Dim decryptbytes(CInt(ms.Length - blocksize)) As Byte
            Dim count As Integer
            count = objcs.Read(decryptbytes, 0, decryptbytes.Length)

            objcs.Close()
            cryptalg.Clear()

            Return System.Text.Encoding.UTF8.GetString(decryptbytes, 0, count)

        Catch
            Return "false"
        End Try
    End Function

End Class
