' Holds a calendar as a list of day entries, saves and loads it as XML, and finds days by Persian
' month and day. Save and Load move the whole object through XmlSerializer, which needs the public
' parameterless constructor. A lookup by Gregorian date first converts the date to a Persian month
' and day and then scans Days, so the year plays no part in matching.
Imports System
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Xml.Serialization


Public Class Calendar88
    Public Sub New()
    End Sub

    Public Sub Save(fileName As String)
        Dim sw As System.IO.StreamWriter = Nothing

        Try
            ' Any exception in writing goes on to the caller. Finally still closes the writer.
            sw = New System.IO.StreamWriter(fileName)
            Dim xs As XmlSerializer = New XmlSerializer(GetType(Calendar88))
            xs.Serialize(sw, Me)
        Finally
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing on any failure, such as a missing file or XML of the wrong shape, so callers
    ''' must check the result; the reader is closed either way.
    ''' </summary>
    Public Shared Function Load(fileName As String) As Calendar88
        Dim sr As System.IO.StreamReader = Nothing
        Try
            sr = New System.IO.StreamReader(fileName)
            Dim xs As XmlSerializer = New XmlSerializer(GetType(Calendar88))
            Return DirectCast(xs.Deserialize(sr), Calendar88)
        Catch ex As Exception
            Return Nothing
        Finally
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Persian calendar year of the local date Today, as text.
    ''' </summary>
    Public Shared Function GetNowYear() As String
        Dim shamsiCalendar As PersianCalendar = New PersianCalendar()
        Dim shamsiYear As Integer = shamsiCalendar.GetYear(Date.Today)
        Return shamsiYear.ToString()
    End Function

    Private _Days As List(Of DayClass) = New List(Of DayClass)()
    Public Property Days() As List(Of DayClass)
        Get
            Return _Days
        End Get
        Set(ByVal value As List(Of DayClass))
            _Days = value
        End Set
    End Property

    ''' <summary>
    ''' A temporary DayClass only converts the date. For example, two dates that both fall on
    ''' Persian month 1, day 1 in different years find the same entry.
    ''' </summary>
    Public Property Days(georgianDate As DateTime) As DayClass
        Get
            Dim d As DayClass = New DayClass(georgianDate)
            Return Me.Days(d.Month, d.Day)
        End Get
        Set(ByVal value As DayClass)

        End Set
    End Property

    ''' <summary>
    ''' Linear scan that returns the first entry whose derived Persian month and day match, or
    ''' Nothing when none does.
    ''' </summary>
    Public Property Days(month As Integer, day As Integer) As DayClass
        Get
            For Each dayItem As DayClass In Me._Days

                If dayItem.Month = month And dayItem.Day = day Then
                    Return dayItem
                End If
            Next

            Return Nothing
        End Get
        Set(ByVal value As DayClass)

        End Set
    End Property
End Class
