' Plain data holder for one calendar event: a title, a reminder flag and display colours.
Imports System.Drawing

Public Class EventClass
    Private _Title As String = ""
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

    Private _Remind As Boolean = False
    Public Property Remind() As Boolean
        Get
            Return _Remind
        End Get
        Set(ByVal value As Boolean)
            _Remind = value
        End Set
    End Property

    ''' <summary>
    ''' Colours are kept as ARGB integers from Color.ToArgb, which XmlSerializer writes as plain
    ''' numbers; Color.FromArgb turns them back into colours. The defaults give black text on white.
    ''' </summary>
    Private _ForeColor As Integer = Color.Black.ToArgb
    Public Property ForeColor() As Integer
        Get
            Return _ForeColor
        End Get
        Set(ByVal value As Integer)
            _ForeColor = value
        End Set
    End Property

    Private _BackColor As Integer = Color.White.ToArgb
    Public Property BackColor() As Integer
        Get
            Return _BackColor
        End Get
        Set(ByVal value As Integer)
            _BackColor = value
        End Set
    End Property
End Class
