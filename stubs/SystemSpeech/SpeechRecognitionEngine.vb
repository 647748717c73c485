' Stand-in for System.Speech.Recognition (absent from Mono), compiled into Recoga: standard input
' takes the place of the microphone. Each line typed there is one recognition result whose words
' are the line's words. As in the real engine, SpeechRecognized is raised on the synchronization
' context that called RecognizeAsync (the window's thread).
Namespace Global.System.Speech.Recognition

    Public Enum RecognizeMode
        Multiple = 1
    End Enum

    Public Class SpeechRecognitionEngine

        Private ReadOnly grammars As New List(Of Grammar)
        Private input As IO.TextReader
        Private listening As Boolean
        Private operation As ComponentModel.AsyncOperation

        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)

        ''' <summary>
        ''' The default audio device is standard input here.
        ''' </summary>
        Public Sub SetInputToDefaultAudioDevice()
            input = Console.In
        End Sub

        Public Sub LoadGrammar(ByVal grammar As Grammar)
            grammars.Add(grammar)
        End Sub

        ''' <summary>
        ''' Multiple mode: one result for each line, until RecognizeAsyncStop or the end of input.
        ''' </summary>
        Public Sub RecognizeAsync(ByVal mode As RecognizeMode)
            listening = True
            operation = ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Dim reader As New Threading.Thread(AddressOf Listen)
            reader.IsBackground = True
            reader.Start()
        End Sub

        Public Sub RecognizeAsyncStop()
            listening = False
        End Sub

        Private Sub Listen()
            Do While listening
                Dim line As String = input.ReadLine()
                If line Is Nothing OrElse Not listening Then Exit Do
                Dim words As New List(Of RecognizedWordUnit)
                For Each word As String In line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    words.Add(New RecognizedWordUnit(word))
                Next
                If words.Count > 0 Then
                    operation.Post(AddressOf Raise, New SpeechRecognizedEventArgs(New RecognitionResult(words)))
                End If
            Loop
        End Sub

        Private Sub Raise(ByVal args As Object)
            If listening Then RaiseEvent SpeechRecognized(Me, CType(args, SpeechRecognizedEventArgs))
        End Sub
    End Class

    Public Class Grammar
    End Class

    ''' <summary>
    ''' Free text: every word of the input is accepted.
    ''' </summary>
    Public Class DictationGrammar
        Inherits Grammar
    End Class

    Public Class RecognizedWordUnit
        Public ReadOnly Property Text As String

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class RecognitionResult
        Public ReadOnly Property Words As ObjectModel.ReadOnlyCollection(Of RecognizedWordUnit)

        Public Sub New(ByVal words As IList(Of RecognizedWordUnit))
            Me.Words = New ObjectModel.ReadOnlyCollection(Of RecognizedWordUnit)(words)
        End Sub
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Result As RecognitionResult

        Public Sub New(ByVal result As RecognitionResult)
            Me.Result = result
        End Sub
    End Class

End Namespace
