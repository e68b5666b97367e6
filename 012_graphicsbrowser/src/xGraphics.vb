' Keeps a catalogue of graphics entries. xGraphicsList carries three free-text header strings and
' owns one xLists collection, created in its constructor. xLists stores xList records, each
' holding a name, path, description, checked flag and crc32 text. New entries come in through
' xListAdd, which always starts them unchecked. The add, count, clear and remove methods catch
' exceptions and report failure as False or zero instead of throwing, but the indexer lets
' exceptions through.
Option Explicit On
Imports System.Collections


Public Class xGraphicsList
    Private m_FirmWare As String
    Private m_contributors As String
    Private m_version As String
    ''' <summary>
    ''' Public field set in New, so callers can reach entries through gLists without a null check
    ''' unless they assign a different value to it.
    ''' </summary>
    Public gLists As xLists

    Public Sub New()
        gLists = New xLists

    End Sub
    Public Property Firmware() As String
        Get
            Return m_FirmWare
        End Get
        Set(ByVal value As String)
            m_FirmWare = value
        End Set
    End Property

    Public Property Contributors() As String
        Get
            Return m_contributors
        End Get
        Set(ByVal value As String)
            m_contributors = value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return m_version
        End Get
        Set(ByVal value As String)
            m_version = value
        End Set
    End Property

End Class


Public Class xLists
    Inherits Collections.CollectionBase


    ''' <summary>
    ''' An index outside 0 to Count - 1 throws here, because this member has no Try block.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As xList
        Get
            Return CType(List.Item(Index), xList)
        End Get
    End Property

    ''' <summary>
    ''' Returns True once the entry is appended; duplicate names and crc32 values are accepted,
    ''' since nothing is checked before List.Add.
    ''' </summary>
    Public Function xListAdd(ByVal Name As String, ByVal Path As String, ByVal Description As String, ByVal crc32 As String) As Boolean
        Try
            Dim newxList As New xList
            newxList.Name = Name
            newxList.Path = Path
            newxList.Description = Description
            newxList.Checked = False
            newxList.crc32 = crc32
            List.Add(newxList)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function xListCount() As Integer
        Try
            Return List.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function xListClear() As Boolean
        Try
            List.Clear()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' An out-of-range index raises an exception, which is caught and returned as False.
    ''' </summary>
    Public Function xListRemove(ByVal index As Integer) As Boolean
        Try
            List.RemoveAt(index)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes only the first entry whose Name equals the argument. When none matches, the loop
    ''' ends with no Return, so the function yields its default, False.
    ''' </summary>
    Public Function xListRemove(ByVal name As String) As Boolean

        Try
            Dim i As Integer
            For i = 0 To List.Count - 1
                If CType(List.Item(i), xList).Name = name Then
                    List.RemoveAt(i)
                    Return True
                End If
            Next i
        Catch ex As Exception
            Return False
        End Try


    End Function

End Class

Public Class xList
    Private m_Name As String
    Private m_Path As String
    Private m_Description As String
    Private m_Checked As Boolean
    Private m_crc32 As String

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Public Property Path() As String
        Get
            Return m_Path
        End Get
        Set(ByVal value As String)
            m_Path = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as a Boolean but exposed as a String, so the getter yields "True" or
    ''' "False". The setter converts text back, accepting "True" or "False"; text that is neither a
    ''' Boolean nor a number fails the conversion.
    ''' </summary>
    Public Property Checked() As String
        Get
            Return m_Checked
        End Get
        Set(ByVal value As String)
            m_Checked = value
        End Set
    End Property

    Public Property crc32() As String
        Get
            Return m_crc32
        End Get
        Set(ByVal value As String)
            m_crc32 = value
        End Set
    End Property

End Class
