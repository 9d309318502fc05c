' Stand-in for SAPI's COM library SpeechLib (a speech device, not rebuilt here).
' Only the members that quaneno calls: Speak prints the spoken text on standard output,
' so a run shows what was read; the voice, rate and volume are kept as set.
Public Interface SpVoice
    Function Speak(ByVal Text As String, Optional ByVal Flags As Integer = 0) As Integer
    Property Rate As Integer
    Property Volume As Integer
    Property Voice As SpObjectToken
    Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As ISpeechObjectTokens
End Interface

Public Class SpVoiceClass
    Implements SpVoice

    Private Shared ReadOnly voices As New ISpeechObjectTokens(New SpObjectToken("中文语音"), New SpObjectToken("英文语音"))
    Private mRate As Integer = 0
    Private mVolume As Integer = 100
    Private mVoice As SpObjectToken = voices.Item(0)

    ''' <summary>
    ''' Ignores Flags and only writes the text and voice settings to standard output, returning 1.
    ''' SAPI speaks the text aloud and honours flags such as asynchronous speaking.
    ''' </summary>
    Public Function Speak(ByVal Text As String, Optional ByVal Flags As Integer = 0) As Integer Implements SpVoice.Speak
        Console.WriteLine("SpVoice.Speak [" & mVoice.GetDescription() & ", 语速 " & mRate & ", 音量 " & mVolume & "]: " & Text)
        Return 1
    End Function

    Public Property Rate As Integer Implements SpVoice.Rate
        Get
            Return mRate
        End Get
        Set(ByVal value As Integer)
            mRate = value
        End Set
    End Property

    Public Property Volume As Integer Implements SpVoice.Volume
        Get
            Return mVolume
        End Get
        Set(ByVal value As Integer)
            mVolume = value
        End Set
    End Property

    Public Property Voice As SpObjectToken Implements SpVoice.Voice
        Get
            Return mVoice
        End Get
        Set(ByVal value As SpObjectToken)
            mVoice = value
        End Set
    End Property

    ''' <summary>
    ''' Ignores both filters and returns two fixed voices, whereas SAPI filters the installed ones.
    ''' </summary>
    Public Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As ISpeechObjectTokens Implements SpVoice.GetVoices
        Return voices
    End Function
End Class

Public Class ISpeechObjectTokens
    Implements IEnumerable

    Private ReadOnly tokens As SpObjectToken()

    Friend Sub New(ByVal ParamArray tokens As SpObjectToken())
        Me.tokens = tokens
    End Sub

    Public Function Item(ByVal Index As Integer) As SpObjectToken
        Return tokens(Index)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return tokens.GetEnumerator()
    End Function
End Class

Public Class SpObjectToken
    Private ReadOnly description As String

    Friend Sub New(ByVal description As String)
        Me.description = description
    End Sub

    Public Function GetDescription(Optional ByVal Locale As Integer = 0) As String
        Return description
    End Function
End Class
