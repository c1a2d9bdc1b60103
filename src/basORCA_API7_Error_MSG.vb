''' <summary>
''' Turns short result codes from API responses into Japanese messages for display.
''' Get_Error_Code_Kanjya covers patient-related codes and Get_Error_Code_Shinryo covers
''' medical-visit codes. Both return an empty string for an empty code and a generic "other error"
''' text with the code appended for any code not listed. The two functions share no state and can be
''' called in any order.
''' </summary>
Module basORCA_API7_Error_MSG

	''' <summary>
	''' Each code is compared by exact, case-sensitive string equality. Numeric codes must keep
	''' their leading zero: "1" does not match "01" and falls through to the generic text. Letter
	''' codes such as "H1", "P2" or "K0" are matched in the same way.
	''' </summary>
	Public Function Get_Error_Code_Kanjya(strWWCode As String) As String
		Dim strErrMsg As String = ""

		' An empty code produces an empty message. Nothing raises a NullReferenceException at
		' .Length, so callers must pass a string.
		If strWWCode.Length > 0 Then

			If strWWCode = "01" Then
				strErrMsg = "患者番号未設定"
			ElseIf strWWCode = "02" Then
				strErrMsg = "患者氏名未設定"
			ElseIf strWWCode = "03" Then
				strErrMsg = "患者カナ氏名未設定"
			ElseIf strWWCode = "04" Then
				strErrMsg = "生年月日未設定"
			ElseIf strWWCode = "05" Then
				strErrMsg = "性別未設定"
			ElseIf strWWCode = "10" Then
				strErrMsg = "該当患者番号なし"
			ElseIf strWWCode = "11" Then
				strErrMsg = "患者番号の自動採番はできません"
			ElseIf strWWCode = "12" Then
				strErrMsg = "患者番号構成誤り"
			ElseIf strWWCode = "13" Then
				strErrMsg = "患者番号登録済み"
			ElseIf strWWCode = "14" Then
				strErrMsg = "漢字氏名は全角で入力して下さい"
			ElseIf strWWCode = "15" Then
				strErrMsg = "カナ氏名は全角で入力して下さい"
			ElseIf strWWCode = "16" Then
				strErrMsg = "性別は１：男２：女で入力して下さい"
			ElseIf strWWCode = "17" Then
				strErrMsg = "生年月日暦日エラー"
			ElseIf strWWCode = "18" Then
				strErrMsg = "患者番号採番エラー"
			ElseIf strWWCode = "20" Then
				strErrMsg = "郵便番号エラー"
			ElseIf strWWCode = "21" Then
				strErrMsg = "勤務先郵便番号エラー"
			ElseIf strWWCode = "22" Then
				strErrMsg = "自宅電話番号エラー"
			ElseIf strWWCode = "23" Then
				strErrMsg = "連絡先電話番号エラー"
			ElseIf strWWCode = "24" Then
				strErrMsg = "勤務先電話番号エラー"
			ElseIf strWWCode = "25" Then
				strErrMsg = "携帯電話番号エラー"
			ElseIf strWWCode = "26" Then
				strErrMsg = "FAX番号エラー"
			ElseIf strWWCode = "27" Then
				strErrMsg = "電子メールアドレスエラー"
			ElseIf strWWCode = "28" Then
				strErrMsg = "職業エラー"
			ElseIf strWWCode = "29" Then
				strErrMsg = "禁忌全角エラー"
			ElseIf strWWCode = "30" Then
				strErrMsg = "アレルギー全角エラー"
			ElseIf strWWCode = "31" Then
				strErrMsg = "感染症全角エラー"
			ElseIf strWWCode = "32" Then
				strErrMsg = "記号全角エラー"
			ElseIf strWWCode = "33" Then
				strErrMsg = "番号全角エラー"
			ElseIf strWWCode = "39" Then
				strErrMsg = "労災・自賠責保険は登録できません"
			ElseIf strWWCode = "40" Then
				strErrMsg = "患者番号採番ができません"
			ElseIf strWWCode = "41" Then
				strErrMsg = "システム管理更新エラー"
			ElseIf strWWCode = "42" Then
				strErrMsg = "患者番号登録エラー"
			ElseIf strWWCode = "43" Then
				strErrMsg = "患者番号登録済みエラー"
			ElseIf strWWCode = "50" Then
				strErrMsg = "患者登録内容が一致しません。更新できません"
			ElseIf strWWCode = "51" Then
				strErrMsg = "患者情報更新エラー"
			ElseIf strWWCode = "52" Then
				strErrMsg = "旧姓履歴登録エラー"
			ElseIf strWWCode = "53" Then
				strErrMsg = "更新区分エラー"
			ElseIf strWWCode = "60" Then
				strErrMsg = "患者登録内容が一致しません。処理できません"
			ElseIf strWWCode = "61" Then
				strErrMsg = "保険・公費の設定がありません"
			ElseIf strWWCode = "62" Then
				strErrMsg = "同じ内容の保険が登録済みです。処理できません"
			ElseIf strWWCode = "63" Then
				strErrMsg = "「公費種類番号」　「公費名称」　同じ内容の公費があります。処理できません"
			ElseIf strWWCode = "81" Then
				strErrMsg = "患者登録内容が一致しません。削除できません"
			ElseIf strWWCode = "82" Then
				strErrMsg = "患者情報以外のデータが登録済みです。削除できません"
			ElseIf strWWCode = "83" Then
				strErrMsg = "削除処理エラー"
			ElseIf strWWCode = "89" Then
				strErrMsg = "エラー８９"
			ElseIf strWWCode = "90" Then
				strErrMsg = "他端末使用中"
			ElseIf strWWCode = "91" Then
				strErrMsg = "処理区分未設定"
			ElseIf strWWCode = "97" Then
				strErrMsg = "送信内容に誤りがあります"
			ElseIf strWWCode = "98" Then
				strErrMsg = "送信内容の読込ができませんでした"
			ElseIf strWWCode = "99" Then
				strErrMsg = "ユーザID未登録"
			ElseIf strWWCode = "H1" Then
				strErrMsg = "患者保険・公費に関するエラーH1"
			ElseIf strWWCode = "P1" Then
				strErrMsg = "患者基本情報に関するエラーP1"
			ElseIf strWWCode = "P2" Then
				strErrMsg = "患者保険・公費に関するエラーP2"
			ElseIf strWWCode = "K0" Then
				strErrMsg = "同一患者の登録があります"
			ElseIf strWWCode = "K1" Then
				strErrMsg = "自動採番の患者番号が最大値です"
			ElseIf strWWCode = "K2" Then
				strErrMsg = "郵便番号は存在しませんK2 "
			ElseIf strWWCode = "K3" Then
				strErrMsg = "保険の種類を変更しました"
			ElseIf strWWCode = "K4" Then
				strErrMsg = "保険組合せが２０件以上存在します"
			Else
				strErrMsg = "その他エラー" & strWWCode
			End If
		End If

		Return strErrMsg

	End Function
	''' <summary>
	''' Uses the same scheme as Get_Error_Code_Kanjya with only three known codes. For example, "01"
	''' here means patient number not set and "04" falls through to the generic text.
	''' </summary>
	Public Function Get_Error_Code_Shinryo(strWWCode As String) As String
		Dim strErrMsg As String = ""

		If strWWCode.Length > 0 Then

			If strWWCode = "01" Then
				strErrMsg = "患者番号未設定"
			ElseIf strWWCode = "02" Then
				strErrMsg = "診療科未設定"
			ElseIf strWWCode = "03" Then
				strErrMsg = "ドクター未設定"
			Else
				strErrMsg = "その他エラー" & strWWCode
			End If
		End If
		Return strErrMsg

	End Function

End Module
