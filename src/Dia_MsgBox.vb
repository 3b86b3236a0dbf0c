''' <summary>
''' A message dialog whose caller picks the buttons and reads back which one was pressed. The caller
''' sets MODE to show either the OK button alone or the Yes and No pair, sets MSG for the label
''' text, and can set 同処理適用フラグ to reveal and preset the checkbox before showing the form. Each
''' button's click handler stores its EN_BTN_STS value in m_Local and closes the form, so 戻り値 is
''' meant to be read after the form closes. On a fresh instance closed without a button click, 戻り値
''' keeps the zero default, STS_OK.
''' </summary>
Public Class Dia_MsgBox

#Region " 型定義 "
    Private Structure STRUCT_LOCAL
        Public intBtnSTS As EN_BTN_STS
    End Structure
    Public Enum EN_BTN_STS As Integer
        STS_OK = 0
        STS_YES = 1
        STS_NO = 2
    End Enum
    Public Enum EN_MODE As Integer
        OK_ONLY = 0
        YesNo = 1
    End Enum
#End Region

#Region " 変数定義 "
    ''' <summary>
    ''' Carries the pressed button's status from the click handlers to the caller's later read of
    ''' 戻り値.
    ''' </summary>
    Private m_Local As STRUCT_LOCAL
#End Region

#Region " プロパティ "
#Region " MODE "
    Public WriteOnly Property MODE() As EN_MODE
        Set(ByVal Value As EN_MODE)
            ' A value outside these two cases leaves every button's visibility unchanged.
            Select Case Value
                Case EN_MODE.OK_ONLY
                    Me.btn_OK.Visible = True
                    Me.btn_Yes.Visible = False
                    Me.btn_No.Visible = False
                Case EN_MODE.YesNo
                    Me.btn_Yes.Visible = True
                    Me.btn_No.Visible = True
                    Me.btn_OK.Visible = False
            End Select
        End Set
    End Property
#End Region
#Region " 戻り値 "
    Public ReadOnly Property 戻り値() As EN_BTN_STS
        Get
            戻り値 = Me.m_Local.intBtnSTS
        End Get
    End Property
#End Region
#Region " MSG "
    Public WriteOnly Property MSG() As String
        Set(ByVal Value As String)
            Me.lbl_Msg.Text = Value
        End Set
    End Property
#End Region
#Region " 同処理適用フラグ "
    Public Property 同処理適用フラグ() As Boolean
        Get
            同処理適用フラグ = Me.Chk_同処理適用Flg.Checked
        End Get
        Set(ByVal Value As Boolean)
            ' Any assignment, even False, makes the checkbox visible, while the getter only
            ' reports its current check state.
            Me.Chk_同処理適用Flg.Visible = True
            Me.Chk_同処理適用Flg.Checked = Value
        End Set
    End Property
#End Region

#End Region

#Region " OK Click "
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        ' The status is recorded before Close, so it is already in place when the caller reads 戻り値
        ' after the dialog closes.
        m_Local.intBtnSTS = EN_BTN_STS.STS_OK
        Me.Close()
    End Sub
#End Region
#Region " YES Click "
    Private Sub btn_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Yes.Click
        m_Local.intBtnSTS = EN_BTN_STS.STS_YES
        Me.Close()
    End Sub
#End Region
#Region " NO Click "
    Private Sub btn_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_No.Click
        m_Local.intBtnSTS = EN_BTN_STS.STS_NO
        Me.Close()
    End Sub
#End Region

    Private Sub Dia_MsgBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.F1
            Case Windows.Forms.Keys.Up
            Case Windows.Forms.Keys.Down
        End Select
    End Sub

End Class
