Imports System.Web
Imports Midi

Imports System.Drawing.Drawing2D


Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Private PS_input_Device As String = ""

    Private PS_Output_Device As String = ""
#Region "변수-------------------------------------------------------------------"

    Private PB_기본폼이정렬이되었는가 As Boolean = False
    ''' <summary>
    ''' Both arrays are declared with upper bound 28, so each holds 29 entries at indexes 0 to 28,
    ''' and the two share that range.
    ''' </summary>
    Private PS_Effect_name(28) As String
    Private PS_Effect_설명(28) As String

    Private PI_선택된_songS_선택번호 As Integer = 0
    Private PI_선택된_Preset_in_the_Song_선택번호 As Integer = 0
    Private PI_선택된Available_Preset_선택번호 As Integer = 0

    Private PI_선택된_set_list_번호 As Integer = 0
    Private PI_선택된_songInthe_setList번호 As Integer = 0
    Private PI_선택된_available_song번호 As Integer = 0

    Private PI_현재받은숫자 As Integer = 0

    Private PI_bank As Integer = 0
    Private PI_Mem_count As Integer = 1

    Private PI_Copy_Item_NO As Integer = 0
    Private PS_Copy_item As String = ""
    Private PI_Copy_song_item_no As Integer = 0
    Private PS_Copy_song_item As String = ""
    Private PI_LIST_Bank_NO As Integer = 0
    ''' <summary>
    ''' True while a record's title is being shown, so the title boxes' handlers do not write it back.
    ''' </summary>
    Private PB_제목표시중 As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent builds the designer's controls, so any set-up that touches a control has
    ''' to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "종료 루틴*****************************************************************"

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the finalizer calls Dispose, so the managed components are
            ' released only on an explicit Dispose; components is Nothing when the designer made
            ' none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally runs the base Dispose even if releasing the components throws, so the
            ' form's own handle is still freed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
