Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Windows.Forms
Public Class WMCLockService

    Public Function DecodeLock(ByVal strText As String) As String

        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray() As Byte = New Byte(strText.Length) {}
        Dim byKey() As Byte
        Try

            byKey = System.Text.Encoding.UTF8.GetBytes(Left(My.Settings.sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch ex As Exception
            Dim ElogEx As New ErrorLogger()
            ElogEx.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName + " " + Application.ProductVersion)
            Return ex.Message
        End Try
    End Function
    Public Function SetLock(ByVal strText As String) As String

        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim byKey() As Byte
        Try

            byKey = System.Text.Encoding.UTF8.GetBytes(Left(My.Settings.strEncrKey, 8))

            Dim inputByteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(strText)
            Dim des As New DESCryptoServiceProvider()
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            Dim ElogEx As New ErrorLogger()
            ElogEx.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName + " " + Application.ProductVersion)
            Return ex.Message
        End Try
    End Function

End Class
