' Holds six values for the form in properties and keeps running scores as the user answers
' questions in ucHyokaInputf011. When that control reports a changed answer, the form writes the
' point text into the label for that question. It then recomputes two subtotals and a grand total
' from every label's current text. Key events from the same control move focus: Shift+Tab goes to
' uctShogaimei and Enter goes to uctByomei.
Option Strict Off

Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these six properties only reads or writes its backing field, with no checks or
    ''' conversion.
    ''' </summary>
    Public Property pJiShori() As String
        Get
            Return pvsJiShori
        End Get
        Set(value As String)
            pvsJiShori = value
        End Set
    End Property

    Public Property pShoriMode() As String
        Get
            Return pvsShoriMode
        End Get
        Set(value As String)
            pvsShoriMode = value
        End Set
    End Property

    Public Property pChosaYmd() As Date
        Get
            Return pvoChosaYmd
        End Get
        Set(value As Date)
            pvoChosaYmd = value
        End Set
    End Property

    Public Property pChosaNen() As Integer
        Get
            Return pviChosaNen
        End Get
        Set(value As Integer)
            pviChosaNen = value
        End Set
    End Property

    Public Property pKanjaId() As String
        Get
            Return pvsKanjaId
        End Get
        Set(value As String)
            pvsKanjaId = value
        End Set
    End Property

    Public Property pEdaNo() As Integer
        Get
            Return pviEdaNo
        End Get
        Set(value As Integer)
            pviEdaNo = value
        End Set
    End Property

    ''' <summary>
    ''' Runs when the control raises puEvtCheckedChanged with a question name and its point text.
    ''' The totals are rebuilt from all the labels each time rather than adjusted by a difference,
    ''' so changing an answer replaces the old point instead of adding to it.
    ''' </summary>
    Private Sub optQ_CheckedChanged(ByVal psQnm As String, ByVal psPoint As String) Handles ucHyokaInputf011.puEvtCheckedChanged
        Dim p1 As Integer = 0
        Dim p2 As Integer = 0

        optQ_GetFocus(psQnm)

        With ucHyokaInputf011
            ' A question name not listed here changes no label, but the totals below are still
            ' recomputed and rewritten.
            Select Case psQnm
                Case "Q010"
                    QuestionLabelQ010.Text = psPoint
                Case "Q020"
                    QuestionLabelQ020.Text = psPoint
                Case "Q030"
                    QuestionLabelQ030.Text = psPoint
                Case "Q040"
                    QuestionLabelQ040.Text = psPoint
                Case "Q050"
                    QuestionLabelQ050.Text = psPoint
                Case "Q051"
                    QuestionLabelQ051.Text = psPoint
                Case "Q060"
                    QuestionLabelQ060.Text = psPoint
                Case "Q070"
                    QuestionLabelQ070.Text = psPoint
                Case "Q080"
                    lblQ080.Text = psPoint
                Case "Q090"
                    lblQ090.Text = psPoint
                Case "Q100"
                    QuestionLabelQ100.Text = psPoint
                Case "Q110"
                    lblQ110.Text = psPoint
                Case "Q120"
                    QuestionLabelQ120.Text = psPoint
                Case "Q121"
                    QuestionLabelQ121.Text = psPoint
                Case "Q130"
                    lblQ130.Text = psPoint
            End Select

        End With

        ' Labels whose text is not numeric, such as blank ones for unanswered questions, are
        ' skipped and count as zero. For example, Q010=2, Q020 blank and Q030=3 gives p1=5. CInt
        ' rounds fractional text to a whole number.
        If IsNumeric(QuestionLabelQ010.Text) Then
            p1 = p1 + CInt(QuestionLabelQ010.Text)
        End If
        If IsNumeric(QuestionLabelQ020.Text) Then
            p1 = p1 + CInt(QuestionLabelQ020.Text)
        End If
        If IsNumeric(QuestionLabelQ030.Text) Then
            p1 = p1 + CInt(QuestionLabelQ030.Text)
        End If
        If IsNumeric(QuestionLabelQ040.Text) Then
            p1 = p1 + CInt(QuestionLabelQ040.Text)
        End If
        If IsNumeric(QuestionLabelQ050.Text) Then
            p1 = p1 + CInt(QuestionLabelQ050.Text)
        End If
        If IsNumeric(QuestionLabelQ051.Text) Then
            p1 = p1 + CInt(QuestionLabelQ051.Text)
        End If
        If IsNumeric(QuestionLabelQ060.Text) Then
            p1 = p1 + CInt(QuestionLabelQ060.Text)
        End If
        If IsNumeric(QuestionLabelQ070.Text) Then
            p1 = p1 + CInt(QuestionLabelQ070.Text)
        End If
        If IsNumeric(lblQ080.Text) Then
            p1 = p1 + CInt(lblQ080.Text)
        End If

        ' Q090 through Q130 form the second subtotal, and Q080 is the last question counted in p1.
        If IsNumeric(lblQ090.Text) Then
            p2 = p2 + CInt(lblQ090.Text)
        End If
        If IsNumeric(QuestionLabelQ100.Text) Then
            p2 = p2 + CInt(QuestionLabelQ100.Text)
        End If
        If IsNumeric(lblQ110.Text) Then
            p2 = p2 + CInt(lblQ110.Text)
        End If
        If IsNumeric(QuestionLabelQ120.Text) Then
            p2 = p2 + CInt(QuestionLabelQ120.Text)
        End If
        If IsNumeric(QuestionLabelQ121.Text) Then
            p2 = p2 + CInt(QuestionLabelQ121.Text)
        End If
        If IsNumeric(lblQ130.Text) Then
            p2 = p2 + CInt(lblQ130.Text)
        End If
        lblP1.Text = p1.ToString
        lblP2.Text = p2.ToString
        ' The grand total is the sum of both subtotals, so p1=5 and p2=4 shows 9.
        lblPG.Text = (p1 + p2).ToString

    End Sub

    ''' <summary>
    ''' Receives key presses that the control forwards, with the Shift state passed separately from
    ''' the key value.
    ''' </summary>
    Private Sub optQ_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean) Handles ucHyokaInputf011.puEvtKeyDown
        Dim tmpKeyValue As System.Windows.Forms.Keys
        Dim tmpShift As Boolean
        ' Masking with Keys.KeyCode drops any modifier bits in the value, so only the bare key is
        ' compared below.
        tmpKeyValue = piKeyValue And Keys.KeyCode
        tmpShift = pbShift

        Select Case tmpKeyValue
            Case Keys.Tab
                ' Plain Tab does nothing here, and only Shift+Tab moves focus back to
                ' uctShogaimei.
                If tmpShift = True Then
                    With uctShogaimei
                        .Focus()
                        .SelectAll()
                    End With

                End If
            ' Enter moves to uctByomei whether or not Shift is held. SelectAll selects the
            ' existing text there so that new typing replaces it.
            Case Keys.Enter
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With
        End Select

    End Sub
End Class
