'******************************************************************************
'   cdz_Types : 両プログラム共通の型・定数
'******************************************************************************

'文字列の判定
Public Class JString1
    '全角（Shift_JIS で 2 バイト）の文字を含むか
    Public Shared Function IsZenkaku(ByVal vrs_Text As String) As Boolean
        ' If(vrs_Text, "") lets Nothing return False, and the loop stops at the first character
        ' whose pffs_LenB is above 1, e.g. "aあ" returns True on its second character.
        For Each lc As Char In If(vrs_Text, "")
            If cdz_Common.pffs_LenB(lc) > 1 Then Return True
        Next
        Return False
    End Function
End Class

'全銀ファイルの種別（値は種別コード）
Public Enum Syubetu
    KYU_TRANS = 11          '給与振込
    SYO_TRANS = 12          '賞与振込
    SOU_TRANS = 21          '総合振込
    KOF_TRANS = 91          '口座振替
    ''' <summary>
    ''' 99 is the kind that cdz_post treats as 個人地方税 to pick the 個税 header tables; any other kind
    ''' goes to the 振込 tables.
    ''' </summary>
    KOJ_TRANS = 99          '個人地方税
    HOU_TODOFUKEN = 76      '法人事業税（都道府県）
    HOU_SITYOU = 77         '法人住民税（市町村）
    HOU_TRANS = 86          '法人事業税（都道府県・新）
    TOK_TRANS = 87          '法人住民税（市町村・新）
    HOU_SOUHU = 96          '法人税（都道府県・新２）
End Enum

'全銀ファイル書込みの種別コード（トレーラ再計算の対象）
Public Class FTRConstWrite
    ''' <summary>
    ''' These codes are strings, not members of Syubetu, so compare them with record text rather
    ''' than with the enum.
    ''' </summary>
    Public Const cns_SYUBETUCODE_KOKKO_CHI_DR As String = "31"      '国庫金地方（払）
    Public Const cns_SYUBETUCODE_KOKKO_CHI_CR As String = "32"      '国庫金地方（受）
    Public Const cns_SYUBETUCODE_ADHOC As String = "33"             '随時
    Public Const cns_SYUBETUCODE_SOKIN_CHI As String = "34"         '送金地方
    Public Const cns_SYUBETUCODE_SOHURI_CR As String = "41"         '総振（受）
    Public Const cns_SYUBETUCODE_JYUGORUEI_ALL As String = "71"     '従合ファイル
End Class

'転送メモ
Public Structure MemoInfo
    Public 宛先 As String
    Public 転送者 As String
    Public コメント As String
    ''' <summary>
    ''' 転送日 is text; pffs_Post_HTBL writes it as the transfer time only when IsDate accepts it, and
    ''' otherwise uses the current time.
    ''' </summary>
    Public 転送日 As String
End Structure

'転送状態（CS転送状態のコード）
Public Enum PostStatus
    ''' <summary>
    ''' pffs_Post_HTBL treats 1 as sent; any other status value clears the transfer time and
    ''' destination.
    ''' </summary>
    SS_Send = 1             '転送済
End Enum

'送信ファイルの口座情報
Public Structure DensouInfo
    Public Kouza_No As String
    Public Shiten_Name As String
    Public Yokin_Name As String
End Structure
