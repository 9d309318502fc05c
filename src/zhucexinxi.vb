Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' 本机的注册信息：jiqima 为机器码，由本机名称得出；zhucema 为注册码，由机器码单向得出。
''' </summary>
Public Class zhucexinxi

    ''机器码
    Public ReadOnly Property jiqima As String
        Get
            ' Md5Hex gives 32 uppercase hex digits, and the first 16 form the code, so one machine
            ' name always gives the same code.
            Return Md5Hex(Environment.MachineName).Substring(0, 16)
        End Get
    End Property

    ''注册码
    Public ReadOnly Property zhucema As String
        Get
            ' Takes hex digits 8 to 23 of the hash of the prefixed machine code, so this code also
            ' depends only on the machine name.
            Return Md5Hex("quaneno:" & jiqima).Substring(8, 16)
        End Get
    End Property

    Private Shared Function Md5Hex(ByVal text As String) As String
        Using md5 As MD5 = MD5.Create()
            Return BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", "")
        End Using
    End Function

End Class
