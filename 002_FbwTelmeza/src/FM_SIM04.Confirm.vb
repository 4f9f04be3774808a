' Runs the send action for one file: fills the operation-history record from the form's labels,
' runs the creator-approval check, and continues only when FMZ_0012.Instance.ButtonResult is 1.
' Inside one transaction it posts via pffs_Post_HTBL and sets the file's 個税ＨＴTBL row to processing
' state 2, then commits, disables the button and refreshes both lists. Every path past the check
' writes a history entry, with result "9" on failure and "0" on success.
Partial Class FM_SIM04
    Inherits PCBank.FBWCommon.BaseForm

	'履歴用項目宣言
    '送信
    Private Sub ossc_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_OK.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		'画面操作履歴作成
		With RirekiInfo
			.UseDateTime = System.DateTime.Now
			.UserID = cdz_Common.vgs_UserID
			.ProgramID = "FM_SIM04"
			.OperateID = "220"
			.FurikomiDate = CDate(olbl_Noufu_Kigen.Text)
			.TotalCount = CInt(olbl_Total.Text)
			.TotalValue = CDec(olbl_Gou_Kin.Text)
			.OtherInfo = olbl_Filenaiyo.Text & "," _
						 & olbl_BankCd.Text & "," & olbl_BranchCd.Text & "," _
						 & olbl_Kamoku.Text & "," & olbl_KouzaNo.Text & "," _
						 & olbl_KaisyaCd.Text
		End With
		
        '管理キー存在フラグ="1"
        If (cdz_SIM.vgs_KanriKey_Umu = 1) Then
            ' The flag reads "1" only during the approval check below and is reset to "0" straight
            ' after it.
            olbl_wk_flg.Text = "1"
        End If

        '作成者承認チェック
        cdz_SIM.pfss_KanriKey_Check()
        olbl_wk_flg.Text = "0"

		' Cancelling here exits before any history entry is written.
		If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult <> 1 Then
			PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		Dim bCommitted As Boolean = False
		
		Try 
			cdz_Common.vgo_DB.BeginTrans()
			
			olbl_Status.Text = "送信可"
			
			Dim sFileNo As Integer = cdz_SIM.vgs_FileNO
			' A failed post rolls back, records result "9" and stops before the table row is
			' touched.
			If cdz_post.pffs_Post_HTBL(99, sFileNo, 0) = False Then
				cdz_Common.pfss_ErrMsg(5001)
				cdz_Common.vgo_DB.RollbackTrans()
				RirekiInfo.ResultID = "9"
				PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
				PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			Dim stSQL As String
			
			'対象データを読み込む
			stSQL = ""
			stSQL = stSQL & "SELECT * FROM 個税ＨＴTBL WHERE ファイル識別番号 = " & cdz_SIM.vgs_FileNO
			Dim w_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset = cdz_Common.vgo_DB.Execute(stSQL)
			
			With w_RS
				'処理状態
				.Fields("処理状態").Value = 2
				'日時付を更新
                .Fields("作成日").Value = System.DateTime.Now
				.Update()
			End With
			
			cdz_Common.vgo_DB.CommitTrans()
			' After commit, an exception from the later refresh steps skips the rollback and logs
			' history with result "0".
			bCommitted = True
			RirekiInfo.ResultID = "0"
			
			ossc_OK.Enabled = False
			
			vmo_RS_Head.Requery()
			vmo_RS_Head.MoveFirst()
			
			If cdz_Common.vgs_Sec_Soushin = "1" Then
				ocmd_GamenStatus(3).Focus()
			Else
				ocmd_GamenStatus(0).Focus()
			End If
			
			FM_SIM01.rec_ichiran.Requery()
			
			RirekiInfo.ResultID = "0"
			PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
			
			PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			' Leaving here means the closing trace line below runs only after the Catch path.
			Exit Sub
			
		Catch objErr As System.Exception
			PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, objErr)
			'エラーメッセージの表示
			MsgBox(ErrorToString())
			
			If Not bCommitted Then
				cdz_Common.vgo_DB.RollbackTrans()
				RirekiInfo.ResultID = "9"
			End If
			PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
			
		End Try
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
End Class
