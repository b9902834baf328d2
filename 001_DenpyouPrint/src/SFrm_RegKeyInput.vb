Imports System.Security.Cryptography
Imports System.IO
Imports System.Text


''' <summary>
''' A two-step registration dialog that checks a registration key and then a customer name with a
''' second key. In normal mode it can also offer a choice among several license entries for trial
''' use. In step one (panel Frm0), Text1 is checked by Fnc_InputRegKeyCheck; on success the form
''' switches to panel Frm1. In step two, the name in Txt2 and the key in Text2 are checked, and then
''' the step-one key is re-checked with both. In upgrade mode a license file can be decrypted into a
''' .DAT/.NAME pair that replaces RList before the check. The module-level retry counters
''' IntPub_RegKeyRetryCount and IntPub_RegKeyRetryMaxCount carry across both steps. MyTitle, RList
''' and AddLicense are read in Load, so they must be set before the form is shown.
''' </summary>
Friend Class SFrm_RegKeyInput

	''' <summary>
	''' When non-empty, it replaces the assembly title in the caption that Load builds.
	''' </summary>
	Public Property MyTitle() As String
		Get
			Return StrMdl_MyTitle
		End Get
		Set(ByVal Value As String)
			StrMdl_MyTitle = Value
		End Set
	End Property
	''' <summary>
	''' Items must be NSD_R_LIST_INFO. In normal mode, two or more items make Load fill Cmb_Select
	''' from their NAME files. In upgrade mode with a license file, the Next click clears this list
	''' and puts in the single decrypted pair.
	''' </summary>
	Friend Property RList() As ArrayList
		Get
			Return Cls_R_FileList
		End Get
		Set(ByVal Value As ArrayList)
			Cls_R_FileList = Value
		End Set
	End Property
	''' <summary>
	''' Chooses the upgrade captions, messages and layout in Load, and the license-file and INI
	''' branches of the Next click.
	''' </summary>
	Friend Property AddLicense() As Boolean
		Get
			Return BlnCls_AddLicense
		End Get
		Set(ByVal Value As Boolean)
			BlnCls_AddLicense = Value
		End Set
	End Property
	Private StrMdl_RegKey() As String
	''' <summary>
	''' Fnc_IsNameOk resets this to False, and the step-two click checks it after that call as a
	''' second reason to reject the name.
	''' </summary>
	Private BlnMdl_Flase As Boolean

	''' <summary>
	''' Makes the Activated handler run its body only on the first activation.
	''' </summary>
	Private BlnMdl_Start As Boolean = CType(False, Boolean)

	''' <summary>
	''' These hold the form's last bounds, so each resize can recentre on the previous centre. They
	''' are rewritten after every recentre.
	''' </summary>
	Private Sng_StdTop As Single
	Private Sng_Std_Left As Single
	Private Sng_Std_Width As Single
	Private Sng_Std_Height As Single

	Private StrMdl_MyTitle As String = Nothing
	''' <summary>
	''' 追加ライセンスかどうか
	''' </summary>
	Private BlnCls_AddLicense As Boolean = False
	''' <summary>
	''' アソシエーションを関連付けする場合の処理配列
	''' </summary>
	Private Cls_R_FileList As ArrayList = Nothing
	''' <summary>
	''' 有効なライセンスがあるか
	''' </summary>
	Private BlnCls_AnyLicense As Boolean = False
	''' <summary>
	''' Form_Activated()の処理が初回時に行う処理
	''' </summary>
	''' <param name="sender">イベントの発生源</param>
	''' <param name="e">イベントデータ</param>
	Private Sub SFrm_RegKeyInput_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
		' Only the first activation reaches Text1.Show; later activations leave the flag set and
		' do nothing.
		Try

			If BlnMdl_Start = False Then
				BlnMdl_Start = True
				Text1.Show()
			End If

		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' このフォームが表示される時に初回時に行う処理
	''' </summary>
	''' <param name="eventSender">イベントの発生源</param>
	''' <param name="eventArgs">イベントデータ</param>
	Private Sub SFrm_RegKeyInput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Layout is suspended for the whole load and resumed in Finally, so a failure part-way
		' still resumes layout.
		Try
			Me.SuspendLayout()

			' Keeps a maximum of 3 to 5 failed attempts. Any other value, including an unset 0,
			' becomes 3.
			Select Case IntPub_RegKeyRetryMaxCount
				Case 3, 4, 5

				Case Else
					IntPub_RegKeyRetryMaxCount = 3
			End Select

			' The designer bounds are captured before any resizing, so the recentring at the end
			' of Load can use the original centre.
			Sng_StdTop = Me.Top
			Sng_Std_Left = Me.Left
			Sng_Std_Width = Me.Width
			Sng_Std_Height = Me.Height
			With Label2
				.Top = 111
				.Left = 20
				.Width = 89
				.Height = 15
			End With
			With Text1
				.Top = 107
				.Left = 120
				.Width = 399
				.Height = 22
			End With
			With _Command1_0
				.Top = 136
				.Left = 418
			End With
			With _Command1_1
				.Top = 136
				.Left = 310
			End With
			With Btn_File
				.Top = 135
				.Width = 42
				.Height = 23
				' Aligns Btn_File's right edge with _Command1_0's right edge: Left = 418 +
				' _Command1_0.Width - 42.
				.Left = _Command1_0.Left + _Command1_0.Width - .Width
			End With
			With Txt_LicenseFile
				.Top = 135
				.Left = 146
				' Stretches the license-file box from x=146 to 6 pixels short of Btn_File.
				.Width = Btn_File.Left - .Left - 6
				.Height = 22
			End With
			Dim MyStr As String
			MyStr = Nothing
			With Frm0
				.Top = 4
				.Left = 8
				.Visible = True
			End With
			With Frm1
				.Top = 4
				.Left = 8
				.Visible = False
			End With

			' The assembly title is the default product name. The assembly name is used when the
			' title is blank, and MyTitle wins over both when it is set.
			Dim Att As Reflection.AssemblyTitleAttribute = CType(Attribute.GetCustomAttribute(Reflection.Assembly.GetExecutingAssembly(), GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute)
			Dim ProductName As String = Att.Title
			If Trim(ProductName) = "" Then
				ProductName = Reflection.Assembly.GetExecutingAssembly.GetName.Name
			End If
			If String.IsNullOrEmpty(StrMdl_MyTitle) = False Then
				ProductName = StrMdl_MyTitle
			End If
			Select Case BlnCls_AddLicense
				Case False
					Me.Text = ProductName & " レジストリキー登録"
					MyStr = "下のボックスにレジストリキーをすべて半角で小文字で入力してください。" & vbCrLf
					MyStr &= vbCrLf
					MyStr &= "レジストリキーの登録がなければ使用制限がかかります。" & vbCrLf
					MyStr &= "レジストリキーは商品ご購入時に通知されます。" & vbCrLf
				Case True
					Me.Text = ProductName & " アップグレードレジストリキー登録"
					MyStr = "下のボックスにアップグレードレジストリキーをすべて半角で小文字で入力してください。" & vbCrLf
					MyStr &= vbCrLf
					MyStr &= "アップグレードレジストリキーの登録がなければアップグレードがされません。" & vbCrLf
					MyStr &= "アップグレードレジストリキーはアップグレード商品ご購入時に通知されます。" & vbCrLf
			End Select
			Label1.Text = MyStr
			' The three link-row labels are chained left to right, each placed at the previous
			' label's Left plus Width. ChrW(12288) is the full-width ideographic space.
			With _Lbl_URL_0
				.Left = Label1.Left
				.Top = Label1.Top + Label1.Height
				Select Case BlnCls_AddLicense
					Case False
						.Text = "レジストリキーのご購入は" & ChrW(12288)
					Case True
						.Text = "アップグレードレジストリキーのご購入は" & ChrW(12288)
				End Select
			End With

			With Lbl_Link1
				.Left = _Lbl_URL_0.Left + _Lbl_URL_0.Width
				.Top = _Lbl_URL_0.Top
				.Text = "https://www.vendor.example/product/"
			End With
			With _Lbl_URL_2
				.Left = Lbl_Link1.Left + Lbl_Link1.Width
				.Top = _Lbl_URL_0.Top
				.Text = " をご参照ください。"
			End With

			' The computer name is stored in the shared StrPub_MyConputerName as well as shown.
			StrPub_MyConputerName = System.Windows.Forms.SystemInformation.ComputerName
			Lbl_MyComputer.Text = StrPub_MyConputerName
			Select Case BlnCls_AddLicense
				Case False
					' The selection layout appears only with two or more entries. Label2 moves to
					' Top 111 - 16 + 2 = 97, _Command1_0 to 107 - 15 = 92, and Text1 to 93, which
					' frees a row below for Cmb_Select.
					If Cls_R_FileList IsNot Nothing AndAlso Cls_R_FileList.Count >= 2 Then
						Dim Space As Integer = 20
						Dim Ihaba As Integer = 15
						With Label2
							.Left += Space
							.Top -= (Ihaba + 1)
							.Top += 2
						End With
						With Lbl_SampleCancel
							.Visible = True
						End With
						' The cancel button becomes the trial button and moves under the Next
						' button, level with the Cmb_Select row.
						With _Command1_1
							.Anchor = AnchorStyles.Left + AnchorStyles.Top
							.Text = "試用する"
							.Left = _Command1_0.Left
							.Top = Cmb_Select.Top - 1
						End With
						With _Command1_0
							.Anchor = AnchorStyles.Left + AnchorStyles.Top
							.Top = Text1.Top - Ihaba
						End With
						With Text1
							' Width is computed before Left is shifted: 418 - 120 - 6 - 20 = 272.
							' Left then becomes 140, so the box still ends 6 pixels before the
							' button.
							.Width = _Command1_0.Left - .Left - 6 - Space
							.Left += Space
							.Top = _Command1_0.Top + 1
						End With
						With Lbl_Select
							.Left = Label2.Left
							.Visible = True
						End With
						With Cmb_Select
							.Left = Text1.Left
							.Width = Text1.Width
							.Visible = True
						End With


						' Each entry whose NAME file exists is read with Cryptography on. A failed
						' read skips the entry without adding it.
						Using nf As New NSDFile
							For I As Integer = 0 To Cls_R_FileList.Count - 1
								Dim ClsLoc_RInfo As NSD_R_LIST_INFO = CType(Cls_R_FileList(I), NSD_R_LIST_INFO)

								If nf.IsFile(ClsLoc_RInfo.StrCls_NAME_File) Then
									Using MyInfo As New NSDInfoFile
										MyInfo.Cryptography = True
										Dim ClsLoc_PGInfo As New NSDPGName.NSD_PG_INFO
										Dim Cls_ClsPub_PG_NAME_INFO As New NSDPGName.NSD_PG_Name_Info
										Cmb_Select.DisplayMember = "Name"

										If MyInfo.ReadInfoFile(ClsLoc_RInfo.StrCls_NAME_File, Cls_ClsPub_PG_NAME_INFO, GetType(NSDPGName.NSD_PG_Name_Info), Nothing) Then
											With ClsLoc_PGInfo
												If IsNumeric(Cls_ClsPub_PG_NAME_INFO.Str_UsedLicenseNo) Then
													.Int32_UsedLicenseNo = CInt(Cls_ClsPub_PG_NAME_INFO.Str_UsedLicenseNo)
												End If
												' Appending "...." guarantees at least four pieces
												' after Split. For example, "1.2" becomes "1.2...."
												' and gives "1", "2", "", "", "". Pieces that are
												' not numeric leave their priority at its default.
												Dim StrArray() As String = (Cls_ClsPub_PG_NAME_INFO.Str_Priority & "....").Split(CChar("."))
												If IsNumeric(StrArray(0)) Then
													.Int32_Priority01 = CInt(StrArray(0))
												End If
												If IsNumeric(StrArray(1)) Then
													.Int32_Priority02 = CInt(StrArray(1))
												End If
												If IsNumeric(StrArray(2)) Then
													.Int32_Priority03 = CInt(StrArray(2))
												End If
												If IsNumeric(StrArray(3)) Then
													.Int32_Priority04 = CInt(StrArray(3))
												End If
												.Str_PgName = Cls_ClsPub_PG_NAME_INFO.Str_PGName
												.Str_CustomizeName = Cls_ClsPub_PG_NAME_INFO.Str_CustomizeName
											End With

											' The shown name is the customize name, or the program
											' name when that is empty. DisplayMember "Name" makes
											' the combo display it.
											Dim Str_Name As String = CloneStringValue(ClsLoc_PGInfo.Str_CustomizeName)
											If String.IsNullOrEmpty(Str_Name) Then
												Str_Name = ClsLoc_PGInfo.Str_PgName
											End If
											Dim Add_Info As New NSD_R_LIST_NAME_INFO(Str_Name, ClsLoc_PGInfo)
											Cmb_Select.Items.Add(Add_Info)
											' Set once any entry is added. SetCancel_License
											' copies the selection only when this is True.
											BlnCls_AnyLicense = True
										End If
									End Using
								End If
							Next
						End Using

						With Frm0
							.Height = 200
						End With

						' Preselecting the first entry gives SetCancel_License a SelectedItem even
						' if the user never touches the combo.
						If Cmb_Select.Items.Count >= 1 Then
							Cmb_Select.SelectedIndex = 0
						End If
					Else
						' With fewer than two entries, no selection controls are shown and the
						' trial button keeps its designer text and place.
						Lbl_SampleCancel.Visible = False
						Lbl_Select.Visible = False
						Cmb_Select.Visible = False
					End If
					' Client size comes from Frm0 plus margins, scaled by AutoScaleFactor. At
					' factor 1 with Frm0 at Left 8, the width is Frm0.Width + 16 + 6 + 10.
					Me.Width = CInt((Frm0.Width + (Frm0.Left * 2) + 6) * Me.AutoScaleFactor.Width + 10)
					Me.Height = CInt((Frm0.Height + (Frm0.Top * 2) + 30) * Me.AutoScaleFactor.Height + 15)

					' The license-file controls belong only to upgrade mode, so normal mode hides
					' and disables them.
					With Chk_LicenseFile
						.Visible = False
						.Enabled = False
					End With
					With Txt_LicenseFile
						.Visible = False
						.Enabled = False
					End With
					With Btn_File
						.Visible = False
						.Enabled = False
					End With
				Case True
					With Frm0
						.Height = 200
					End With
					Me.Width = CInt((Frm0.Width + (Frm0.Left * 2) + 6) * Me.AutoScaleFactor.Width + 10)
					Me.Height = CInt((Frm0.Height + (Frm0.Top * 2) + 30) * Me.AutoScaleFactor.Height + 15)
					' In upgrade mode Text1 takes over the license-file row, running from
					' Txt_LicenseFile.Left to Btn_File's right edge.
					Text1.Left = Txt_LicenseFile.Left
					Text1.Width = Btn_File.Left + Btn_File.Width - Text1.Left
					With Chk_LicenseFile
						.Visible = True
						.Enabled = True
					End With
					' The enabled state of the file controls is synced with the checkbox before
					' all three are hidden. The Next click still reads Chk_LicenseFile.Checked and
					' Txt_LicenseFile.Text as they stand.
					Chk_LicenseFile_CheckedChanged_Sub()
					With Chk_LicenseFile
						.Visible = False
						.Enabled = False
					End With
					With Txt_LicenseFile
						.Visible = False
						.Enabled = False
					End With
					With Btn_File
						.Visible = False
						.Enabled = False
					End With
					Lbl_SampleCancel.Visible = False
					Lbl_Select.Visible = False
					Cmb_Select.Visible = False
			End Select
			' Recentres on the old centre: Top = old Top + (old Height - new Height) / 2. For
			' example, shrinking from 300 to 260 moves the form down 20.
			Me.AutoSize = True
			Me.Top = CInt(Sng_StdTop + ((Sng_Std_Height - Me.Height) / 2))
			Me.Left = CInt(Sng_Std_Left + ((Sng_Std_Width - Me.Width) / 2))
			' The new bounds become the reference for the recentre done when the form switches to
			' step two.
			Sng_StdTop = Me.Top
			Sng_Std_Left = Me.Left
			Sng_Std_Width = Me.Width
			Sng_Std_Height = Me.Height
		Catch ex As Exception

		Finally
			Me.ResumeLayout()
		End Try
	End Sub
	''' <summary>
	''' お客様の氏名もしくは会社名が正しいか確認する
	''' </summary>
	''' <returns>True:お客様の氏名もしくは会社名として使用できる、False:それ以外</returns>
	Private Function Fnc_IsNameOk() As Boolean
		' The name is trimmed before three rejections. A name of one repeated character fails, as
		' does one whose codes rise by one from the first character. Anything under 3 characters
		' also fails.
		Fnc_IsNameOk = False
		Try
			BlnMdl_Flase = False
			Dim StrLoc_Check As String
			Dim StrLoc_Base_Check As String
			Dim StrLoc_Check_Name As String = Trim(Txt2.Text)
			Dim LenLoc As Integer = Len(StrLoc_Check_Name)
			StrLoc_Base_Check = Mid(StrLoc_Check_Name, 1, 1)
			' Removing every copy of the first character leaves "" only when all characters are
			' the same, as with "aaaa".
			StrLoc_Check = Replace(StrLoc_Check_Name, StrLoc_Base_Check, "")

			If "" = StrLoc_Check Then
				Exit Function
			End If


			' Builds a run from the first character's code with the same length. "abcd" rebuilds
			' to "abcd" and is rejected; "abd" rebuilds to "abc" and passes this test.
			Dim StrLoc_Cnr As String = ""
			For I As Integer = 0 To LenLoc - 1
				StrLoc_Cnr &= Chr(Asc(StrLoc_Base_Check) + I)
			Next
			If StrLoc_Check_Name = StrLoc_Cnr Then
				Exit Function
			End If

			' The length test comes last, so "ab" passes the earlier tests and fails here.
			If 3 > LenLoc Then
				Exit Function
			End If
			Fnc_IsNameOk = True
		Catch ex As Exception
			BlnMdl_Flase = False
		End Try
	End Function
#Region "ProgramRegKey1"
	Private Sub Lbl_Link1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lbl_Link1.LinkClicked
		Try
			' Opens the link label's own text, so the opened target follows whatever text Load
			' set.
			OpenFileOrAddress(CType(sender, LinkLabel).Text)
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' 次へボタン
	''' </summary>
	Private Sub _Command1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_0.Click
		' Step one: a success moves the form to step two, and a failure counts toward the retry
		' limit.
		Try
			Dim InterRetu As Integer = 0
			Dim AryStr() As String = Nothing
			Dim AryStr2() As String = Nothing
			Dim MyStr As String = Nothing
			Dim StrLoc_RegKey As String
			Dim Ds4 As DateTime

			Dim Loc_IntPub_ProgramSerialNo As Integer = 0
			Dim Loc_StrPub_MyTitle As String = Nothing
			Dim Loc_StrPub_YourName As String = Nothing
			Dim Loc_StrPub_RegKey0_Begin As String = ""
			Dim Loc_StrPub_RegKey0_End As String = ""
			Dim StrLoc_DataFile As String = Nothing
			Dim StrLoc_NameFile As String = Nothing

			StrLoc_RegKey = Text1.Text
			' CR and LF are removed so a pasted multi-line key becomes one line. The key is not
			' trimmed here, unlike the step-two re-check.
			StrLoc_RegKey = Replace(StrLoc_RegKey, vbCr, "")
			StrLoc_RegKey = Replace(StrLoc_RegKey, vbLf, "")

			' An empty key only shows a prompt and does not count as a failed attempt.
			If String.IsNullOrEmpty(StrLoc_RegKey) Then
				NSDMsgBox("レジストリキーを入力してください。" & vbCrLf & "試用状態で使用する場合は＜キャンセル＞を選択します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
				Exit Sub
			End If
			' Ds4 is passed to Fnc_InputRegKeyCheck. The caller treats getting the same DateTime
			' back as success.
			Ds4 = Now

			' In upgrade mode, with a path entered and the checkbox on, the file is decrypted into
			' a DAT/NAME pair. RList is then reset to hold only that pair for the key check.
			If True = BlnCls_AddLicense Then
				Dim StrLoc_Txt As String = Txt_LicenseFile.Text
				If String.IsNullOrEmpty(StrLoc_Txt) = False Then
					If Chk_LicenseFile.Checked Then
						Using nf As New NSDFile
							If Not nf.IsFile(StrLoc_Txt) Then
								NSDMsgBox("ライセンスファイルが見つかりません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
							Else
								If CreateLicenseFile(StrLoc_Txt, StrLoc_DataFile, StrLoc_NameFile) Then

									If Cls_R_FileList Is Nothing Then
										Cls_R_FileList = New System.Collections.ArrayList
									Else
										Cls_R_FileList.Clear()
									End If

									Dim ClsLoc_RInfo As New NSD_R_LIST_INFO
									With ClsLoc_RInfo
										.StrCls_DAT_File = StrLoc_DataFile
										.StrCls_NAME_File = StrLoc_NameFile
									End With
									Cls_R_FileList.Add(ClsLoc_RInfo)
								Else
									NSDMsgBox("ライセンスファイルを指定してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
								End If
							End If
						End Using
					End If
				End If
			End If

			' The begin and end key parts go in empty, with False for the mode flag that step two
			' sets to True.
			If Ds4 = Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, StrLoc_RegKey, Loc_StrPub_RegKey0_Begin, Loc_StrPub_RegKey0_End, Ds4, False, Cls_R_FileList) Then

				' Pic1 is prepared through Init and Fnc_SetRegNo2 before the Frm1 panel is shown.
				Init(Pic1)
				Fnc_SetRegNo2(Pic1)
				' Step two gets a fresh counter. Int(Rnd() * 6) gives 0 to 5 and values 0 to 2
				' become 3, so the new maximum is always 3 to 5.
				IntPub_RegKeyRetryCount = 0
				IntPub_RegKeyRetryMaxCount = Int(Rnd() * 6)
				Select Case IntPub_RegKeyRetryMaxCount
					Case 3, 4, 5
					Case 0, 1, 2
						IntPub_RegKeyRetryMaxCount = 3
					Case Else
						IntPub_RegKeyRetryMaxCount = 4
				End Select

				Frm0.Visible = False
				Frm0.Enabled = False
				Frm1.Visible = True
				' The size now comes from Frm1, without the +10/+15 padding used in Load. The form
				' is then recentred and its bounds saved.
				Me.Width = CInt((Frm1.Width + (Frm0.Left * 2) + 6) * Me.AutoScaleFactor.Width)
				Me.Height = CInt((Frm1.Height + (Frm0.Top * 2) + 30) * Me.AutoScaleFactor.Height)
				Me.Top = CInt(Sng_StdTop + ((Sng_Std_Height - Me.Height) / 2))
				Me.Left = CInt(Sng_Std_Left + ((Sng_Std_Width - Me.Width) / 2))
				Sng_StdTop = Me.Top
				Sng_Std_Left = Me.Left
				Sng_Std_Width = Me.Width
				Sng_Std_Height = Me.Height
				' In upgrade mode the name box is prefilled from the USER/Name entry of the
				' program INI file. That file sits under common application data, then per-user
				' application data, then the program path, whichever is first non-empty.
				If BlnCls_AddLicense Then
					Dim StrLoc_MyProgramFloderName As String = Nothing
					Dim StrLoc_MyAppFloderName As String = Nothing
					Dim StrLoc_MyProgramIniFloderName As String = Nothing
					Dim StrLoc_MyProgramIniFileName As String = Nothing
					Fnc_GetAppAndProgramFloderName(StrLoc_MyAppFloderName, StrLoc_MyProgramIniFloderName, StrLoc_MyProgramIniFileName)

					Dim MyAllUser As String
					MyAllUser = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
					Dim MyIniFilePath As String = Nothing
					Using nf As New NSDFile
						If String.IsNullOrEmpty(MyAllUser) Then
							MyAllUser = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
							If String.IsNullOrEmpty(MyAllUser) Then
								MyIniFilePath = nf.GetMyPath & System.IO.Path.DirectorySeparatorChar & StrLoc_MyAppFloderName & System.IO.Path.DirectorySeparatorChar & StrLoc_MyProgramIniFloderName
							Else
								MyIniFilePath = MyAllUser.Trim & System.IO.Path.DirectorySeparatorChar & StrLoc_MyAppFloderName & System.IO.Path.DirectorySeparatorChar & StrLoc_MyProgramIniFloderName
							End If
						Else
							MyIniFilePath = MyAllUser.Trim & System.IO.Path.DirectorySeparatorChar & StrLoc_MyAppFloderName & System.IO.Path.DirectorySeparatorChar & StrLoc_MyProgramIniFloderName
						End If
						Dim MyIniFileName As String = MyIniFilePath & System.IO.Path.DirectorySeparatorChar & StrLoc_MyProgramIniFileName & ".INI"

						Dim StrLoc_GetIniTitle As String
						StrLoc_GetIniTitle = "USER"
						Dim StrLoc_GetIniEntry As String
						StrLoc_GetIniEntry = "Name"
						Dim StrLoc_GetIniValue As String
						StrLoc_GetIniValue = Nothing
						nf.GetProfileStr(MyIniFileName, StrLoc_GetIniTitle, StrLoc_GetIniEntry, StrLoc_GetIniValue)
						Txt2.Text = StrLoc_GetIniValue
					End Using
				End If
			Else
				' After a failed check, any DAT/NAME files decrypted for this attempt are deleted
				' so they don't stay in the program folder.
				If BlnCls_AddLicense Then
					Using nf As New NSDFile
						If nf.IsFile(StrLoc_DataFile) Then
							nf.DeleteFile(StrLoc_DataFile)
						End If
						If nf.IsFile(StrLoc_NameFile) Then
							nf.DeleteFile(StrLoc_NameFile)
						End If
					End Using
				End If
				' Each failure counts. With a maximum of 3, the third failure shows the abort
				' message and closes the form.
				IntPub_RegKeyRetryCount = IntPub_RegKeyRetryCount + 1
				If IntPub_RegKeyRetryMaxCount <= IntPub_RegKeyRetryCount Then
					MyStr = "複数回、正しくないレジストリキーが入力されましたので、レジストリキー登録を中止します。"
					NSDMsgBox(MyStr, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
					Me.Close()
				Else
					' A maximum of 6 or more also closes after the wrong-key message. Below that,
					' the message is shown and the form stays open for another try.
					If 6 <= IntPub_RegKeyRetryMaxCount Then
						MyStr = "レジストリキーが違います。" & vbCrLf & _
										"レジストリキーを確認して下さい。"
						NSDMsgBox(MyStr, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
						Me.Close()
					Else
						MyStr = "レジストリキーが違います。" & vbCrLf & _
										"レジストリキーを確認して下さい。"
						NSDMsgBox(MyStr, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)

					End If
				End If
			End If
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	'''  ConvertData を取得するためのMyDotNetKey1 を取得できるライセンスファイルを作成する
	''' </summary>
	Private Function CreateLicenseFile(ByVal StrVal_FileName As String, ByRef StrRef_DataFile As String, ByRef StrRef_NameFile As String) As Boolean
		' The header is read in order. First come a 4-byte big-endian code-table selector, 17
		' ASCII key bytes, and two 4-byte big-endian block lengths. Then come a 32-byte ASCII
		' signature and a 256-byte UTF-16 base name. The two blocks that follow are each
		' un-substituted byte by byte, Triple-DES decrypted and written as <name>.DAT and
		' <name>.NAME. The result is True only when both files are written, and any GoTo to the
		' exit label leaves it False.
		CreateLicenseFile = False
		Dim ClsLoc_CyribexInfoFile As NSDInfoFile = Nothing
		Dim CyribexInFoFileHeaderMaker As NSDInfoFile.CDataHeaderMake = Nothing
		Dim CyribexInfoFlleCyribexCangeCodeTable As NSDInfoFile.NSD_ChangeCodeTable = Nothing
		Dim ClsLoc_CyribexFile As NSDFile = Nothing
		Try
			ClsLoc_CyribexInfoFile = New NSDInfoFile
			CyribexInFoFileHeaderMaker = New NSDInfoFile.CDataHeaderMake
			ClsLoc_CyribexFile = New NSDFile
			Dim Arybyte() As Byte = Nothing

			Using myFileStream As New FileStream(StrVal_FileName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
				With myFileStream
					Try
						.Seek(0, SeekOrigin.Begin)

						Dim WorkSeek As UInteger = 0

						' Selects the code table used below to undo the byte substitution.
						Arybyte = New Byte(3) {}
						.Read(Arybyte, 0, Arybyte.Length)
						CyribexInFoFileHeaderMaker.SetBigEndianByteToUInt32DataBuff(Arybyte, WorkSeek, 0)

						Dim StrWork1 As String
						' Only the first 16 of these 17 characters become the Triple-DES key, and
						' the first 8 become the IV, matching the 8-byte block size.
						Arybyte = New Byte(16) {}
						.Read(Arybyte, 0, Arybyte.Length)
						StrWork1 = System.Text.Encoding.ASCII.GetString(Arybyte)

						Dim DataSeek As UInteger = 0
						Arybyte = New Byte(3) {}
						.Read(Arybyte, 0, Arybyte.Length)
						CyribexInFoFileHeaderMaker.SetBigEndianByteToUInt32DataBuff(Arybyte, DataSeek, 0)

						Dim NamesSeek As UInteger = 0
						Arybyte = New Byte(3) {}
						.Read(Arybyte, 0, Arybyte.Length)
						CyribexInFoFileHeaderMaker.SetBigEndianByteToUInt32DataBuff(Arybyte, NamesSeek, 0)

						Dim StrCopyright As String
						Arybyte = New Byte(31) {}
						.Read(Arybyte, 0, Arybyte.Length)
						StrCopyright = System.Text.Encoding.ASCII.GetString(Arybyte)

						If StrCopyright IsNot Nothing Then
							StrCopyright = StrCopyright.Trim(CChar(vbNullChar))
							StrCopyright = StrCopyright.Trim()
							' The signature is compared after NULs and spaces are trimmed. A
							' mismatch stops before any output file is written.
							If StrCopyright <> "CYRIBEX License File." Then
								GoTo CreateLicenseFile_Exit
							End If
						Else
							GoTo CreateLicenseFile_Exit
						End If

						Dim Loc_Key2 As String
						' The 256 bytes decode as 128 UTF-16 characters, padded with NULs.
						Arybyte = New Byte(255) {}
						.Read(Arybyte, 0, Arybyte.Length)
						Loc_Key2 = System.Text.Encoding.Unicode.GetString(Arybyte)

						If Loc_Key2 IsNot Nothing Then
							Loc_Key2 = Loc_Key2.Trim(CChar(vbNullChar))
							Loc_Key2 = Loc_Key2.Trim()
						Else
							GoTo CreateLicenseFile_Exit
						End If

						If String.IsNullOrEmpty(Loc_Key2) Then
							GoTo CreateLicenseFile_Exit
						End If

						' The name becomes part of the output paths, so any invalid file-name
						' character rejects the file.
						If Loc_Key2.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
							GoTo CreateLicenseFile_Exit
						End If

						If CyribexInfoFlleCyribexCangeCodeTable Is Nothing Then
							CyribexInfoFlleCyribexCangeCodeTable = New NSDInfoFile.NSD_ChangeCodeTable
						End If

						' The selected table maps plain bytes to coded bytes, and this loop builds
						' the inverse. If Loc_Code(5) were 200, a stored 200 would be read back as
						' 5.
						Dim Loc_Code As Byte() = CyribexInfoFlleCyribexCangeCodeTable.GetCode(WorkSeek)
						Dim ChangeCodeTable(256) As Byte

						For ii As Integer = 0 To 255
							ChangeCodeTable(Loc_Code(ii)) = CByte(ii)
						Next
						Dim StrWk2 As String = StrWork1.Substring(0, 16)
						Dim StrWk3 As String = StrWork1.Substring(0, 8)
						Dim StrBytKey As Byte() = System.Text.Encoding.ASCII.GetBytes(StrWk2)
						Dim StrBytIV As Byte() = System.Text.Encoding.ASCII.GetBytes(StrWk3)
						' Both output files go to the program path with a trailing separator
						' added.
						Dim StrFilePath As String = ClsLoc_CyribexFile.AddLastDirectorySeparatorChar(ClsLoc_CyribexFile.GetMyPath)

						Dim Loc_i As Integer = 0

						' This runs twice. Pass 0 reads DataSeek bytes into .DAT, and pass 1 reads
						' the next NamesSeek bytes into .NAME, so the blocks must follow each
						' other in that order.
						Do

							Dim DataSeek1 As UInteger = 0

							Select Case Loc_i
								Case 0
									DataSeek1 = DataSeek
								Case 1
									DataSeek1 = NamesSeek
							End Select

							' An upper bound of DataSeek1 - 1 allocates exactly DataSeek1 bytes.
							Arybyte = New Byte(CInt(DataSeek1 - 1)) {}
							.Read(Arybyte, 0, Arybyte.Length)
							For IndexI As Integer = 0 To Arybyte.Length - 1
								Arybyte(IndexI) = ChangeCodeTable(Arybyte(IndexI))
							Next

							Using tdecsp As New TripleDESCryptoServiceProvider
								tdecsp.Key = StrBytKey
								tdecsp.IV = StrBytIV
								Using ms As New MemoryStream
									Try
										' The decryptor writes into the MemoryStream. Closing the
										' CryptoStream flushes the final padded block before
										' ToArray reads the plain bytes.
										Using cs As New CryptoStream(ms, tdecsp.CreateDecryptor(StrBytKey, StrBytIV), CryptoStreamMode.Write)
											Try
												cs.Write(Arybyte, 0, Arybyte.Length)
											Catch ex As Exception
											Finally
												cs.Close()
											End Try
											Arybyte = ms.ToArray()
										End Using
									Catch ex As Exception

									Finally
										ms.Close()
									End Try
								End Using
							End Using

							Dim StrFn10 As String = Nothing
							Select Case Loc_i
								Case 0
									StrFn10 = StrFilePath & Loc_Key2 & ".DAT"
									' FileMode.Create overwrites any file of the same name left by
									' an earlier attempt.
									Using ss As New FileStream(StrFn10, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
										ss.Write(Arybyte, 0, Arybyte.Length)
										ss.Close()
									End Using
									StrRef_DataFile = StrFn10
								Case 1
									StrFn10 = StrFilePath & Loc_Key2 & ".NAME"
									Using ss As New FileStream(StrFn10, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
										ss.Write(Arybyte, 0, Arybyte.Length)
										ss.Close()
									End Using
									StrRef_NameFile = StrFn10
							End Select
							Loc_i += 1
						Loop While Loc_i <= 1
					Catch ex As Exception

					Finally
						.Close()
					End Try
				End With
			End Using

			CreateLicenseFile = True

		Catch ex As Exception

		Finally
			' The helper objects are disposed whether the method succeeds, fails or leaves through
			' the exit label.
			CyribexInfoFlleCyribexCangeCodeTable = Nothing
			CyribexInFoFileHeaderMaker = Nothing
			If ClsLoc_CyribexInfoFile IsNot Nothing Then
				ClsLoc_CyribexInfoFile.Dispose()
				ClsLoc_CyribexInfoFile = Nothing
			End If
			If ClsLoc_CyribexFile IsNot Nothing Then
				ClsLoc_CyribexFile.Dispose()
				ClsLoc_CyribexFile = Nothing
			End If
		End Try
CreateLicenseFile_Exit:
	End Function


	''' <summary>
	''' Cancel in step one: the selected license entry is applied for trial use, then the form
	''' closes.
	''' </summary>
	Private Sub _Command1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_1.Click
		Try
			SetCancel_License()
			Me.Close()
		Catch ex As Exception

		End Try
	End Sub
#End Region
#Region "ProgramRegKey2"
	''' <summary>
	''' Step two: the name goes through an empty check, a confirmation and the pattern checks. Then
	''' the second key is matched, and the step-one key is re-checked with both.
	''' </summary>
	Private Sub _Command3_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_0.Click
		Try
			'"お客様の氏名もしくは会社名"をチェック
			If "" = Trim(Txt2.Text) Then
				NSDMsgBox("お客様の氏名もしくは会社名を入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()
				Exit Sub
			End If
			'"お客様の氏名もしくは会社名"をチェック
			If System.Windows.Forms.DialogResult.No = NSDMsgBox("お客様の氏名もしくは会社名は、「" & Txt2.Text & "」でよろしいですか。", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, Nothing) Then
				Txt2.Focus()
				Exit Sub
			End If
			If Not Fnc_IsNameOk() Then
				NSDMsgBox("入力しているお客様の氏名もしくは会社名は使用できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()
				Exit Sub
			End If
			If BlnMdl_Flase Then
				NSDMsgBox("入力しているお客様の氏名もしくは会社名は使用できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()
				Exit Sub
			End If
			Dim StrLoc_Myname As String
			StrLoc_Myname = Trim(Txt2.Text)
			Dim StrLoc_RegKey2 As String
			StrLoc_RegKey2 = Trim(Text2.Text)
			Dim I As Integer
			Dim Flg As Boolean
			Dim IntLoc_RegKeyChkLen As Integer
			Dim StrLoc_RegKeyChk As String
			Dim Ds2 As DateTime
			IntLoc_RegKeyChkLen = Len(StrLoc_RegKey2)
			Flg = True
			' The second key must match IntPub_RegKey2Len in length and IntPub_RegKey code by
			' code. The first differing character stops the loop.
			If IntPub_RegKey2Len <> IntLoc_RegKeyChkLen Then
				Flg = False
			Else
				For I = 0 To IntPub_RegKey2Len - 1
					If AscW(Mid(StrLoc_RegKey2, I + 1, 1)) <> IntPub_RegKey(I) Then
						Flg = False
						Exit For
					End If
				Next I
				If Flg = True Then
					StrLoc_RegKeyChk = StrLoc_RegKey2
					Ds2 = Now

					' The step-one key is re-read here, trimmed as well as stripped of CR and LF,
					' and passed with the second key, the name and True.
					StrLoc_RegKey2 = Trim(Text1.Text)
					StrLoc_RegKey2 = Replace(StrLoc_RegKey2, vbCr, "")
					StrLoc_RegKey2 = Replace(StrLoc_RegKey2, vbLf, "")

					If Ds2 <> Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, StrLoc_RegKey2, StrLoc_RegKeyChk, StrLoc_Myname, Ds2, True, Cls_R_FileList) Then
						Flg = False
					End If

				End If
			End If
			Dim StrMdl_Mymsg As String
			If Flg Then
				StrMdl_Mymsg = "ご利用ありがとうございます。" & vbCrLf & _
								"ご不明な点、ご要望がございましたら" & vbCrLf & _
								"メールで support@vendor.example までご連絡ください。"
				NSDMsgBox(StrMdl_Mymsg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
				' On success the approval date is taken from DatePub_RegkeyDate,
				' BlnPub_SampleProgram is set and the form closes.
				DatePub_OkProgramDate = DatePub_RegkeyDate
				BlnPub_SampleProgram = True
				Me.Close()
			Else
				' The limit is tested before the counter goes up. With a maximum of 3, three wrong
				' attempts each show an error, and the fourth shows the abort message.
				If IntPub_RegKeyRetryMaxCount <= IntPub_RegKeyRetryCount Then
					NSDMsgBox("複数回、正しくない登録キーが入力されましたので、登録を中止します", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
					Me.Close()
				Else
					If False = Flg Then
						IntPub_RegKeyRetryCount = IntPub_RegKeyRetryCount + 1
						NSDMsgBox("登録コードが違います。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
					End If
				End If
			End If

		Catch ex As Exception

		End Try
	End Sub

	Private Sub _Command3_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_1.Click
		Try
			' Cancel in step two does the same as in step one: apply the selected entry and close.
			SetCancel_License()
			Me.Close()
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' ライセンスファイルをカレントパスから指定できるようにする
	''' </summary>
	Private Sub Btn_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_File.Click
		' The filter and title come from NSDPGName's license extension. The current path is
		' preselected, and the path is replaced only when the user presses OK.
		Dim PG_NAME As NSDPGName = Nothing
		Try
			PG_NAME = New NSDPGName
			Using fDialog As New OpenFileDialog
				With fDialog
					.Filter = "ライセンスファイル (*." & PG_NAME.CstStr_LicenseExName & ")|*." & PG_NAME.CstStr_LicenseExName & "|すべてのファイル (*.*)|*.*"
					.Multiselect = False
					.ReadOnlyChecked = True
					.Title = PG_NAME.CstStr_LicenseExName & "ファイルを選択してください。"
					.FileName = Txt_LicenseFile.Text
					If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
						Txt_LicenseFile.Text = .FileName
					End If
				End With
			End Using
		Catch ex As Exception
		Finally
			PG_NAME = Nothing
		End Try
	End Sub
	''' <summary>
	''' ライセンスファイルの使用のチェックボックスの処理
	''' </summary>
	Private Sub Chk_LicenseFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_LicenseFile.CheckedChanged
		Try
			Chk_LicenseFile_CheckedChanged_Sub()

		Catch ex As Exception

		Finally

		End Try
	End Sub
	''' <summary>
	''' The path box and the browse button follow the checkbox together.
	''' </summary>
	Private Sub Chk_LicenseFile_CheckedChanged_Sub()
		Try
			Txt_LicenseFile.Enabled = Chk_LicenseFile.Checked
			Btn_File.Enabled = Chk_LicenseFile.Checked

		Catch ex As Exception

		Finally

		End Try
	End Sub
	''' <summary>
	''' ライセンスファイル情報を組み込む
	''' </summary>
	Private Sub SetCancel_License()
		' Only runs when Load added at least one entry. It copies the selected entry's license
		' number, four priorities and names into the shared ClsPub_PG_RUN_INFO.
		Try
			If BlnCls_AnyLicense = True Then
				With Cmb_Select
					Dim Info As NSD_R_LIST_NAME_INFO = CType(.SelectedItem, NSD_R_LIST_NAME_INFO)

					Dim GetPgInfo As NSDPGName.NSD_PG_INFO = Info.PGInfo
					With ClsPub_PG_RUN_INFO
						.Int32_UsedLicenseNo = GetPgInfo.Int32_UsedLicenseNo
						.Int32_Priority01 = GetPgInfo.Int32_Priority01
						.Int32_Priority02 = GetPgInfo.Int32_Priority02
						.Int32_Priority03 = GetPgInfo.Int32_Priority03
						.Int32_Priority04 = GetPgInfo.Int32_Priority04
						.Str_PgName = GetPgInfo.Str_PgName
						.Str_CustomizeName = GetPgInfo.Str_CustomizeName
					End With
				End With
			End If
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' 一つのレジストリキーの情報
	''' </summary>
	Public Class NSD_R_LIST_NAME_INFO
		''' <summary>
		''' コンストラクタ
		''' </summary>
		Public Sub New(ByVal StrVal_Name As String, ByVal ClsVal_PGInfo As NSDPGName.NSD_PG_INFO)
			' Stores the display name and program info exactly as given.
			Try
				Str_Name = StrVal_Name
				Cls_PG_INFO = ClsVal_PGInfo
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' PGInfo を返す処理
		''' </summary>
		Public Property PGInfo() As NSDPGName.NSD_PG_INFO
			Get
				Return Cls_PG_INFO
			End Get
			Set(ByVal Value As NSDPGName.NSD_PG_INFO)
				Cls_PG_INFO = Value
			End Set
		End Property


		''' <summary>
		''' Cmb_Select shows each entry through this property, since Load sets DisplayMember to
		''' "Name".
		''' </summary>
		Public Property Name() As String
			Get
				Return Str_Name
			End Get
			Set(ByVal Value As String)
				Str_Name = Value
			End Set
		End Property
		''' <summary>
		''' Shadows hides rather than overrides, so a call through an Object reference still gets
		''' the base ToString. The combo relies on DisplayMember instead.
		''' </summary>
		Public Shadows Function ToString() As String
			Return Str_Name
		End Function
		Private Str_Name As String
		Private Cls_PG_INFO As NSDPGName.NSD_PG_INFO
	End Class

#End Region


End Class
