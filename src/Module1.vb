Imports System.Net
Imports System.Text
Module Module1
    Public uname As String '当前用户
    Public logintime As String '登录时间
    Public nid As String '选中的接口ID
    ''' <summary>
    ''' kkid and dqdomain together identify one order; Form6 and Form7 read both.
    ''' </summary>
    Public kkid As String '选中的订单号
    Public dqdomain As String '选中订单的主域
    ''' <summary>
    ''' MD5，16位取32位小写摘要的第9到24个字符
    ''' </summary>
    Public Function MD5(ByVal str As String, ByVal code As Integer) As String
        Dim hash() As Byte = Global.System.Security.Cryptography.MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(str))
        Dim hex As String = BitConverter.ToString(hash).Replace("-", "").ToLower()
        If code = 16 Then
            ' Mid is 1-based, so this takes characters 9 to 24 of the 32-character hex, the same
            ' as Substring(8, 16).
            Return Mid(hex, 9, 16)
        End If
        ' Any code other than 16 returns all 32 characters.
        Return hex
    End Function
    ''' <summary>
    ''' POST提交，返回网页内容
    ''' </summary>
    Public Function senddata(ByVal postdata As String, ByVal url As String, ByVal cookie As String) As String
        Using client As New WebClient()
            client.Encoding = Encoding.UTF8
            ' Form encoding, because the caller builds the body as name=value pairs joined by &.
            client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            ' An empty cookie string sends no Cookie header.
            If cookie <> "" Then
                client.Headers(HttpRequestHeader.Cookie) = cookie
            End If
            ' UploadString POSTs and decodes the reply as UTF-8. An HTTP error status raises an
            ' exception for the caller to handle.
            Return client.UploadString(url, postdata)
        End Using
    End Function
    ''' <summary>
    ''' GET获取网页内容
    ''' </summary>
    Public Function gethtml(ByVal url As String) As String
        Using client As New WebClient()
            client.Encoding = Encoding.UTF8
            Return client.DownloadString(url)
        End Using
    End Function
    ''' <summary>
    ''' 单引号转义，用于拼入SQL
    ''' </summary>
    Public Function checkstr(ByVal str As String) As String
        Return Replace(str, "'", "''")
    End Function
End Module
