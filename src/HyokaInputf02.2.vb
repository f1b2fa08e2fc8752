Option Strict On
Option Explicit On

Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

#Region "Propaty 呼出し変数宣言"
    ''' <summary>
    ''' None of these properties validate, trim or convert anything. What the caller assigns is
    ''' returned unchanged, so any checks belong with the callers or the readers.
    ''' </summary>
    Public Property pJiShori() As String
        Get
            Return pvsJiShori
        End Get
        Set(ByVal Value As String)
            pvsJiShori = Value
        End Set
    End Property

    ''' <summary>
    ''' Any string is accepted, including Nothing or an empty string. No set of allowed modes is
    ''' enforced here.
    ''' </summary>
    Public Property pShoriMode() As String
        Get
            Return pvsShoriMode
        End Get
        Set(ByVal Value As String)
            pvsShoriMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from pChosaNen, and setting either one leaves the other untouched. Callers
    ''' must keep the year consistent with the date themselves.
    ''' </summary>
    Public Property pChosaYmd() As DateTime
        Get
            Return pvoChosaYmd
        End Get
        Set(ByVal Value As DateTime)
            pvoChosaYmd = Value
        End Set
    End Property

    ''' <summary>
    ''' No range check, so zero or a negative year is kept as given.
    ''' </summary>
    Public Property pChosaNen() As Integer
        Get
            Return pviChosaNen
        End Get
        Set(ByVal Value As Integer)
            pviChosaNen = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing or an empty string is stored as is, so readers must handle a missing value.
    ''' </summary>
    Public Property pKanjaId() As String
        Get
            Return pvsKanjaId
        End Get
        Set(ByVal Value As String)
            pvsKanjaId = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not touch BranchNoInput, so the text box and this value can differ. There
    ''' is no range check, so zero or negative numbers are kept as given.
    ''' </summary>
    Public Property pEdaNo() As Integer
        Get
            Return pviEdaNo
        End Get
        Set(ByVal Value As Integer)
            pviEdaNo = Value
        End Set
    End Property
#End Region

    '起動開始
    Public Function pufnc_Start() As Boolean
        Return True
    End Function

    '終了
    Public Sub pusub_End()

    End Sub
End Class
