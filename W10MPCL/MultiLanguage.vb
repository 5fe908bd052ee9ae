Imports System.Configuration
Imports System.IO
Imports DevComponents.DotNetBar

''' <summary>
''' Texts of the current language. Each language has a table file beside the program,
''' Languages\&lt;LanguageType name&gt;.txt, with one "id=text" line per entry; lines starting with # are
''' comments. An id the table does not hold leaves the text as it is.
''' </summary>
Public Class MultiLanguage

    Public Enum LanguageType
        English
        Chinese
    End Enum

    Private Shared language As String
    Private Shared langTable As Dictionary(Of Integer, String)

    ''' <summary>
    ''' The name of a LanguageType value, from the program's appSettings key "Language"; English
    ''' when the setting is missing or names no language.
    ''' </summary>
    Public Shared ReadOnly Property CurrentLanguage As String
        Get
            If language Is Nothing Then
                Dim setting As String = ConfigurationManager.AppSettings("Language")
                Dim value As LanguageType
                If setting IsNot Nothing AndAlso [Enum].TryParse(setting, True, value) AndAlso [Enum].IsDefined(GetType(LanguageType), value) Then
                    language = value.ToString
                Else
                    language = LanguageType.English.ToString
                End If
            End If
            Return language
        End Get
    End Property

    ''' <summary>The current language's table, read from its file on first use (empty when the file is missing).</summary>
    Friend Shared Property Table As Dictionary(Of Integer, String)
        Get
            If langTable Is Nothing Then
                langTable = ReadTable(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Languages", CurrentLanguage & ".txt"))
            End If
            Return langTable
        End Get
        Set(value As Dictionary(Of Integer, String))
            langTable = value
        End Set
    End Property

    Friend Shared Function ReadTable(fileName As String) As Dictionary(Of Integer, String)
        Dim result As New Dictionary(Of Integer, String)
        If Not File.Exists(fileName) Then Return result
        For Each line As String In File.ReadAllLines(fileName, Text.Encoding.UTF8)
            If line.StartsWith("#") Then Continue For
            Dim split As Integer = line.IndexOf("="c)
            Dim id As Integer
            If split > 0 AndAlso Integer.TryParse(line.Substring(0, split).Trim, id) Then
                ' "\n" in a table entry stands for a line break.
                result(id) = line.Substring(split + 1).Replace("\n", vbCrLf)
            End If
        Next
        Return result
    End Function

    Public Shared Sub StringUpdateLangText(ByRef text As String, id As Integer)
        Dim entry As String = Nothing
        If Table.TryGetValue(id, entry) Then text = entry
    End Sub

    ''' <summary>Sets .Text of a Form, ButtonX, column header, SuperTabItem, GroupBox or CheckBox.</summary>
    Public Shared Sub ComponentUpdateLangText(target As Object, id As Integer)
        Dim entry As String = Nothing
        If Table.TryGetValue(id, entry) Then target.Text = entry
    End Sub

    ''' <summary>Sets the control's text and the text of its balloon tip.</summary>
    Public Shared Sub ComponentUpdateLangTextBallooTipText(control As Control, balloonTip As BalloonTip, textId As Integer, tipId As Integer)
        ComponentUpdateLangText(control, textId)
        Dim entry As String = Nothing
        If Table.TryGetValue(tipId, entry) Then balloonTip.SetBalloonText(control, entry)
    End Sub

End Class
