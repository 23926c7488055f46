Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' A browser's view of the page, without script: it signs in through the stand-in on the first
''' request, and posts the form back with every field it holds, as the page's buttons do.
''' </summary>
Public Class PageClient

    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Private ReadOnly url As String
    Public Html As String

    Public Sub New(ByVal site As Site)
        url = site.BaseUrl & "/IP/OPBillsTransfer.aspx"
        Html = client.GetStringAsync(url).Result
    End Sub

    ''' <summary>Posts the form back with the given name-value pairs over the fields it holds.</summary>
    Public Function Post(ByVal ParamArray pairs() As String) As String
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim type As String = Attribute(input.Value, "type")
            If Attribute(input.Value, "name") <> "" AndAlso type <> "submit" AndAlso type <> "checkbox" Then
                fields(Attribute(input.Value, "name")) = Attribute(input.Value, "value")
            End If
        Next
        For i As Integer = 0 To pairs.Length - 2 Step 2
            fields(pairs(i)) = pairs(i + 1)
        Next
        Html = client.PostAsync(url, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    ''' <summary>Leaving the patient-ID field with an ID typed clicks the hidden search button.</summary>
    Public Function Search(ByVal ptNo As String) As String
        Return Post("txtPatientID", ptNo, "btnPatientSearch", "Button")
    End Function

    ''' <summary>What a hidden button's script handler posts: __doPostBack(button, 'click').</summary>
    Public Function Click(ByVal button As String, ByVal ParamArray pairs() As String) As String
        Return Post(pairs.Concat({"__EVENTTARGET", button, "__EVENTARGUMENT", "click"}).ToArray())
    End Function

    Public Function Label(ByVal id As String) As String
        Return Regex.Match(Html, "<label id=""" & id & """[^>]*>([^<]*)<").Groups(1).Value.Trim()
    End Function

    Public Function Value(ByVal id As String) As String
        Return Attribute(Regex.Match(Html, "<input[^>]*id=""" & id & """[^>]*>").Value, "value")
    End Function

    ''' <summary>The messages that the server hands to ShowError, as "Kind: text".</summary>
    Public Function Messages() As List(Of String)
        Return Regex.Matches(Html, "ShowError\('(\w+)', ?'([^']*)'").Select(Function(m) m.Groups(1).Value & ": " & Regex.Unescape(m.Groups(2).Value)).ToList()
    End Function

    ''' <summary>The text of the grid's table, from its opening tag to its end.</summary>
    Public Function Grid(ByVal tableId As String) As String
        Return Regex.Match(Html, "<table id=""" & tableId & """.*?</table>", RegexOptions.Singleline).Value
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, "\s" & name & "=""([^""]*)""").Groups(1).Value)
    End Function

End Class
