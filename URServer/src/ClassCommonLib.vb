Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Globalization
Public Class ClassCommonLib

    Public Shared Function Decrypt(ByVal cipherString As String, ByVal useHashing As Boolean, ByVal key As String) As String
        Dim keyArray As Byte()
        'get the byte code of the string
        Dim toEncryptArray As Byte() = Convert.FromBase64String(cipherString)

        If (useHashing) Then

            '**If hashing use get hashcode regards to your key
            Dim hashmd5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
            keyArray = hashmd5.ComputeHash(System.Text.UTF8Encoding.UTF8.GetBytes(key))

            '***Always release the resources and flush data
            ' of the Cryptographic service provide. Best Practice

            hashmd5.Clear()
        Else
            '****if hashing was not implemented get the byte code of the key
            keyArray = System.Text.UTF8Encoding.UTF8.GetBytes(key)
        End If
        Dim tdes As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()


        '**set the secret key for the tripleDes algorithm
        tdes.Key = keyArray
        '**mode of operation. there are other 4 modes.
        '**We choose ECB(Electronic code Book)

        tdes.Mode = CipherMode.ECB
        '**padding mode(if any extra byte added)
        tdes.Padding = PaddingMode.PKCS7


        Dim cTransform As ICryptoTransform = tdes.CreateDecryptor()
        Dim resultArray As Byte() = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)

        tdes.Clear()
        '*** Return the Clear decrypted TEXT
        Return System.Text.UTF8Encoding.UTF8.GetString(resultArray)
    End Function

    Public Shared Function GetLastMonthCloseDate(ByVal v_dtDate As Date) As Date

        Dim tbClose As New dsCommonSdfTableAdapters.ClosingDateHstTableAdapter
        tbClose.Connection = GetConnection()
        GetLastMonthCloseDate = tbClose.GetLstMonthCloseDate(v_dtDate).Value
    End Function
    Public Shared Function ConvertStrToDate(ByVal Str As String) As Date
        Try
            ConvertStrToDate = Date.ParseExact(Str, g_DefaultDateTimeFormatString, New CultureInfo(g_DefaultLocalization))
            Return ConvertStrToDate
        Catch ex As Exception
            Try
                ConvertStrToDate = Date.ParseExact(Str, g_DefaultDateFormatString, New CultureInfo(g_DefaultLocalization))
                Return ConvertStrToDate
            Catch er As Exception
                Throw er
            End Try
        End Try
    End Function
End Class
