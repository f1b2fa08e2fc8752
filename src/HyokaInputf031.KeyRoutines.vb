' Moves keyboard focus between the answer panels for questions Q080 to Q110 of this user control,
' and clears or locks the radio-button answers of questions Q010 to Q110. Each private key handler
' receives a key value and a Shift flag. Enter moves forward. Other keys go to
' _comInput.pufnc_UctrlTreatGet, where a result of 2 moves forward, 1 moves backward and any other
' result leaves focus where it is. Moving to a question focuses its panel, then the checked radio
' button in its layout, or that question's optQ…_0 button when none is checked. The Q110 handler
' has no next question, so it raises puEvtKeyDown to hand the key to the host.
Partial Public Class HyokaInputf031
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub puEvtCheckedChangedEventHandler(ByVal psQnm As String, ByVal psPoint As String)

    Public Delegate Sub puEvtGetFocusEventHandler(ByVal psQnm As String)

    ''' <summary>
    ''' The same key value and Shift flag pair that the private key handlers receive, and that
    ''' pvs_q110_KeyDown passes on unchanged when it raises puEvtKeyDown.
    ''' </summary>
    Public Delegate Sub puEvtKeyDownEventHandler(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)


    ''' <summary>
    ''' Handles a key on question Q080. Enter or a result of 2 moves to Q090, and a result of 1
    ''' moves back to Q070. For example, a key the helper maps to 1 leaves focus on optQ070_0 when
    ''' nothing in Question070Layout is checked.
    ''' </summary>
    Private Sub pvs_q080_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Records whether the scan found a checked radio button, so the fallback Focus call runs
        ' only when it found none. One variable serves both branches because only one branch runs
        ' per call.
        Dim bFg As Byte = 0 'radio checked flag
        Dim oControl As Control

        If piKeyValue = Keys.Enter Then
            pnlKaiQ090.Focus()
            ' The loop does not stop at the first match. If more than one button in the layout
            ' were checked, the last one in Controls order would keep focus.
            For Each oControl In Question090Layout.Controls
                If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                    oControl.Focus()
                    bFg = 1
                End If
            Next
            If bFg = 0 Then optQ090_0.Focus()
        Else

            ' Results other than 1 and 2 match no Case, so such a key leaves focus unchanged in
            ' this handler.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ090.Focus()
                    For Each oControl In Question090Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ090_0.Focus()

                Case 1
                    pnlKaiQ060.Focus()
                    ' The two panels are focused in sequence, so focus ends on pnlKaiQ070 before
                    ' the scan of Question070Layout picks the button inside it.
                    pnlKaiQ070.Focus()
                    For Each oControl In Me.Question070Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ070_0.Focus()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the Q080 handler, one question later. Forward goes to Q100, and backward
    ''' passes through pnlKaiQ070 and then pnlKaiQ080 before settling on a Q080 button.
    ''' </summary>
    Private Sub pvs_q090_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim bFg As Byte = 0 'radio checked flag
        Dim oControl As Control

        If piKeyValue = Keys.Enter Then
            pnlKaiQ100.Focus()
            For Each oControl In Question100Layout.Controls
                If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                    oControl.Focus()
                    bFg = 1
                End If
            Next
            If bFg = 0 Then optQ100_0.Focus()
        Else

            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ100.Focus()
                    For Each oControl In Question100Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ100_0.Focus()

                Case 1
                    pnlKaiQ070.Focus()
                    pnlKaiQ080.Focus()
                    For Each oControl In Me.Question080Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ080_0.Focus()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Same pattern one question later again. Forward goes to Q110, and backward passes through
    ''' pnlKaiQ080 and then pnlKaiQ090 before settling on a Q090 button.
    ''' </summary>
    Private Sub pvs_q100_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim bFg As Byte = 0 'radio checked flag
        Dim oControl As Control

        If piKeyValue = Keys.Enter Then
            pnlKaiQ110.Focus()
            For Each oControl In Question110Layout.Controls
                If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                    oControl.Focus()
                    bFg = 1
                End If
            Next
            If bFg = 0 Then optQ110_0.Focus()
        Else

            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ110.Focus()
                    For Each oControl In Question110Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ110_0.Focus()

                Case 1
                    pnlKaiQ080.Focus()
                    pnlKaiQ090.Focus()
                    For Each oControl In Me.Question090Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ090_0.Focus()

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Handles the last question, which has no following panel. Enter or a result of 2 raises
    ''' puEvtKeyDown with the original key value and Shift flag, so the host decides where focus
    ''' goes next. A result of 1 moves back to Q100. bFg is only used on the backward path.
    ''' </summary>
    Private Sub pvs_q110_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim bFg As Byte = 0 'radio checked flag
        Dim oControl As Control

        If piKeyValue = Keys.Enter Then
            ' Raising the event is the only thing Enter does here. No focus change happens inside
            ' this control.
            RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
        Else

            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    RaiseEvent puEvtKeyDown(piKeyValue, pbShift)

                Case 1
                    pnlKaiQ090.Focus()
                    pnlKaiQ100.Focus()
                    For Each oControl In Question100Layout.Controls
                        If TypeOf oControl Is RadioButton AndAlso CType(oControl, RadioButton).Checked Then
                            oControl.Focus()
                            bFg = 1
                        End If
                    Next
                    If bFg = 0 Then optQ100_0.Focus()

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Unchecks every radio button that is a direct child of the eleven question layouts, from Q010
    ''' to Q110, in order. Focus goes to pnlKaiQ000 before any button is unchecked. Buttons nested
    ''' inside other containers within a layout are not visited and keep their state. AutoCheck is
    ''' not changed, so answers locked by pusub_OptReadOnly stay locked after clearing.
    ''' </summary>
    Public Sub pusub_OptClear()
        Dim oControl As Object

        '画面クリア開始
        pnlKaiQ000.Focus()

        '## Q010のラジオボタンクリア
        For Each oControl In Me.Question010Layout.Controls
            ' Compares the runtime type's Name text, so only controls whose class is named exactly
            ' RadioButton are unchecked. A subclass with another name is skipped, and so is every
            ' label or panel in the layout.
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q020のラジオボタンクリア
        For Each oControl In Me.Question020Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q030のラジオボタンクリア
        For Each oControl In Me.Question030Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q040のラジオボタンクリア
        For Each oControl In Me.Question040Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q050のラジオボタンクリア
        For Each oControl In Me.Question050Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q060のラジオボタンクリア
        For Each oControl In Me.Question060Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q070のラジオボタンクリア
        For Each oControl In Me.Question070Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q080のラジオボタンクリア
        For Each oControl In Me.Question080Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q090のラジオボタンクリア
        For Each oControl In Me.Question090Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q100のラジオボタンクリア
        For Each oControl In Me.Question100Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next
        '## Q110のラジオボタンクリア
        For Each oControl In Me.Question110Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).Checked = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets AutoCheck on every radio button that is a direct child of the same eleven layouts. With
    ''' pbEna False, clicking no longer changes Checked, so the current answers stay fixed while the
    ''' buttons stay visible. True restores normal clicking. Checked values are never changed here,
    ''' so pusub_OptClear must be called separately to empty the answers.
    ''' </summary>
    Public Sub pusub_OptReadOnly(ByVal pbEna As Boolean)
        Dim oControl As Object

        '## Q010のラジオボタンを非選択にする
        For Each oControl In Me.Question010Layout.Controls
            ' Uses the same type-name test as pusub_OptClear, so the same set of controls is
            ' affected and the two methods stay consistent across all eleven layouts.
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q020のラジオボタンを非選択にする
        For Each oControl In Me.Question020Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q030のラジオボタンを非選択にする
        For Each oControl In Me.Question030Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q040のラジオボタンを非選択にする
        For Each oControl In Me.Question040Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q050のラジオボタンを非選択にする
        For Each oControl In Me.Question050Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q060のラジオボタンを非選択にする
        For Each oControl In Me.Question060Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q070のラジオボタンを非選択にする
        For Each oControl In Me.Question070Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q080のラジオボタンを非選択にする
        For Each oControl In Me.Question080Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q090のラジオボタンを非選択にする
        For Each oControl In Me.Question090Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q100のラジオボタンを非選択にする
        For Each oControl In Me.Question100Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next
        '## Q110のラジオボタンを非選択にする
        For Each oControl In Me.Question110Layout.Controls
            If oControl.GetType().Name = "RadioButton" Then
                CType(oControl, RadioButton).AutoCheck = pbEna
            End If
        Next

    End Sub

    ''' <summary>
    ''' Passes this whole control to _comInput.pusub_AllTabstop. Which child controls are affected,
    ''' and how, is decided by that helper rather than here.
    ''' </summary>
    Private Sub pvsub_TabStop()
        '(TabStop = True)
        _comInput.pusub_AllTabstop(Me)
    End Sub

End Class
