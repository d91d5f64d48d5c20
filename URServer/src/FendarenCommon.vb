Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Security.Cryptography
Imports System.Text

Public Class FendarenCommon
    Public Shared ConnectionString As String
    Public Shared ApplicationLanguage As String

    Public Shared Function GetConnection() As SqlConnection
        Dim myConnection As New SqlConnection
        ConnectionString = ConfigurationManager.ConnectionStrings("UNITREGConnectionString").ToString()
        myConnection.ConnectionString = ConnectionString
        Return (myConnection)
    End Function

    Public Shared Function GetConnectionOnePort() As SqlConnection
        Dim myConnection As New SqlConnection
        ConnectionString = ConfigurationManager.ConnectionStrings("OnePortConnectionString").ToString()
        myConnection.ConnectionString = ConnectionString
        Return (myConnection)
    End Function

    Private Shared Function DecryptConnectionString(ByVal cipherString As String, ByVal useHashing As Boolean, ByVal key As String) As String
        Dim keyArray() As Byte
        Dim toEncryptArray() As Byte = Convert.FromBase64String(cipherString)

        If useHashing Then

            'if hashing was used get the hash code with regards to your key
            Dim hashmd5 As New MD5CryptoServiceProvider()
            keyArray = hashmd5.ComputeHash(UTF8Encoding.UTF8.GetBytes(key))
            'release any resource held by the MD5CryptoServiceProvider

            hashmd5.Clear()
        Else

            'if hashing was not implemented get the byte code of the key
            keyArray = UTF8Encoding.UTF8.GetBytes(key)

        End If

        Dim tdes As New TripleDESCryptoServiceProvider()
        'set the secret key for the tripleDES algorithm
        tdes.Key = keyArray
        'mode of operation. there are other 4 modes.
        'We choose ECB(Electronic code Book)
        tdes.Mode = CipherMode.ECB
        'padding mode(if any extra byte added)
        tdes.Padding = PaddingMode.PKCS7

        Dim cTransform As ICryptoTransform = tdes.CreateDecryptor()
        Dim resultArray As Byte() = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)
        'Release resources held by TripleDes Encryptor
        tdes.Clear()
        'return the result in string format
        Return UTF8Encoding.UTF8.GetString(resultArray)
    End Function

    Public Shared Function PasswordHash512(ByVal password As String, ByVal username As String) As String
        Dim sTempPass As String = ""

        Dim _salt As String = "YOUR_PASSWORD_SALT"
        Using hash = SHA512.Create()
            Dim Usernamehash = hash.ComputeHash(UTF8Encoding.UTF8.GetBytes(username & _salt))
            Dim passwordBytes = UTF8Encoding.UTF8.GetBytes(password)
            Dim bytes = New Byte(Usernamehash.Length + passwordBytes.Length) {}
            Array.Copy(Usernamehash, bytes, Usernamehash.Length)
            Array.Copy(passwordBytes, 0, bytes, 64, passwordBytes.Length)

            Dim hashValue = hash.ComputeHash(bytes)
            Dim sb As New StringBuilder
            For i As Integer = 0 To hashValue.Length - 1
                sb.Append(hashValue(i).ToString("X2"))
            Next
            sTempPass = sb.ToString
        End Using

        Return sTempPass
    End Function


End Class
