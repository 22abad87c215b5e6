''' <summary>
''' The main window's editor, mText1: a RichTextBox that behaves under Mono as it does on Windows,
''' where the makers' line handling relies on it. Every line break set through Text or
''' SelectedText, CR, LF or CRLF, is kept as a single LF; every SelectionLength that is set
''' takes effect, even one equal to the last length set; and the lines below a replaced selection
''' are painted anew.
''' </summary>
Public Class IplTextBox
    Inherits System.Windows.Forms.RichTextBox

    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = LineBreaks(value)
        End Set
    End Property

    Public Overrides Property SelectedText() As String
        Get
            Return MyBase.SelectedText
        End Get
        Set(ByVal value As String)
            MyBase.SelectedText = LineBreaks(value)
            Invalidate()
        End Set
    End Property

    Public Overrides Property SelectionLength() As Integer
        Get
            Return MyBase.SelectionLength
        End Get
        Set(ByVal value As Integer)
            MyBase.SelectionLength = 0
            MyBase.SelectionLength = value
        End Set
    End Property

    Private Shared Function LineBreaks(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
    End Function
End Class
