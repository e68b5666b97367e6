' Stand-in for the COM object Microsoft.XMLHTTP (there is no COM here): CreateObject finds this
' class by its ProgId. It makes the real request with .NET's own HTTP client and answers nothing
' itself: status and responseText are what the server sent; an unreachable server throws from
' send.
Imports System.Runtime.InteropServices

<ProgId("Microsoft.XMLHTTP")>
Public Class XMLHTTP
    Private request As Net.HttpWebRequest

    ''' <summary>The body of the last response.</summary>
    Public Property responseText As String

    ''' <summary>The HTTP status code of the last response.</summary>
    Public Property status As Integer

    ''' <summary>Prepares a request; it is always made synchronously.</summary>
    Public Sub open(method As String, url As String, Optional async As Boolean = False)
        request = CType(Net.WebRequest.Create(url), Net.HttpWebRequest)
        request.Method = method
    End Sub

    Public Sub setRequestHeader(name As String, value As String)
        If String.Equals(name, "Content-Type", StringComparison.OrdinalIgnoreCase) Then
            request.ContentType = value
        Else
            request.Headers(name) = value
        End If
    End Sub

    Public Sub send(Optional body As Object = Nothing)
        If body IsNot Nothing Then
            Dim data = Text.Encoding.UTF8.GetBytes(CStr(body))
            Using s = request.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using
        End If
        Dim response As Net.HttpWebResponse
        Try
            response = CType(request.GetResponse(), Net.HttpWebResponse)
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, Net.HttpWebResponse)
        End Try
        status = CInt(response.StatusCode)
        Using response
            Using reader As New IO.StreamReader(response.GetResponseStream())
                responseText = reader.ReadToEnd()
            End Using
        End Using
    End Sub
End Class
