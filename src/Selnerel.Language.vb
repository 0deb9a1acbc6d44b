Imports System.Security.Cryptography
Imports System.Management
Imports System.Net.NetworkInformation
Imports System.Drawing.Drawing2D
Imports System.Security.Principal
Imports Microsoft.VisualBasic.FileIO
Imports System.IO.Compression

Partial Public Class Selnerel
    Inherits System.Windows.Forms.Form

#Region "Language Pack"
    ''' <summary>
    ''' Sets every caption of this form, MainMenu, FormConfLic and FormInstError from the language
    ''' value. Only "tw" and "en" are handled. Any other value, including an empty one, changes no
    ''' caption, and the controls keep whatever text they already have. Keep both branches setting
    ''' the same controls: a control set in only one branch keeps the previous language's text after
    ''' a switch.
    ''' </summary>
    Public Sub setLanguage()
        ' language is read here rather than passed in, so the branch follows whatever value it
        ' holds at the moment of the call; giving it a new value changes nothing on screen until
        ' setLanguage runs again. Lower-case .text and .Text throughout this method are the same
        ' property, because Visual Basic matches member names without regard to case.
        If language = "tw" Then
            '버튼의 문자열
            Me.Label1.text = "○購買正式版本註冊碼"
            Me.Label2.text = "○應用・更新正式版本註冊碼"
            Me.Label3.text = "○卸載軟體"
            Me.Label4.text = "○快速診斷"
            ' Label5 is the only caption in this group that the unqualified block at the end of
            ' the branch does not reassign, so the text set here is the one it keeps; in the en
            ' branch the same label reads Start Tuning.
            Me.Label5.text = "○加速設定"

            '그룹의 문자열
            Me.Label6.text = "用戶ID"
            Me.Label8.text = "有效期限"
            Me.Label9.text = "截止日期"

            ' Every Me. assignment in this branch targets this form, while the MainMenu.,
            ' FormConfLic. and FormInstError. prefixes further down reach controls on three other
            ' forms, several of which reuse this form's control names.
            Me.Label10.text = "發佈"
            Me.ShadeText.text = "啟動中"
            Me.GroupBox1.text = "賬戶資訊"
            ' GroupBox1 and GroupBox2 here belong to this form. MainMenu has its own GroupBox1 and
            ' GroupBox2, which get different captions further down, and only the MainMenu. prefix
            ' keeps the two pairs apart.
            Me.GroupBox2.text = "通知"

            ' All eight placeholders get the same text. This only sets what they show and does not
            ' enable or disable anything.
            MainMenu.DisLic.text = "不可用"
            MainMenu.Dis1.text = "不可用"
            MainMenu.Dis2.text = "不可用"
            MainMenu.Dis3.text = "不可用"
            MainMenu.Dis4.text = "不可用"
            MainMenu.Dis5.text = "不可用"
            MainMenu.Dis6.text = "不可用"
            MainMenu.Dis7.text = "不可用"

            ' The LabelMenu captions are assigned from 10 down to 01, but each line targets its
            ' control by name, so the order of the lines has no effect on which text lands where.
            MainMenu.Label12.text = "管理工具 請根據具體情況使用相應的工具"
            MainMenu.LabelMenu10.text = "若有問題反饋及其他建議意見等，請點擊這裡"
            MainMenu.LabelMenu09.text = "手動升級。一般情況下將進行定期更新"
            MainMenu.LabelMenu08.text = "在優化系統時發生問題的情況下，還原到優化前的設定"
            MainMenu.LabelMenu07.text = "購買・應用，延長註冊碼"
            MainMenu.LabelMenu06.text = "完全移除曾安裝過的防毒軟體，防止其對系統的干擾"
            MainMenu.LabelMenu05.text = "顯示通過設定Windows功能可以實現加速目的的選項"
            MainMenu.LabelMenu04.text = "提高經常使用軟體的CPU優先順序，提高工作效率"
            MainMenu.LabelMenu03.text = "支援移除威脅Windows系統穩定性的程式"
            MainMenu.LabelMenu02.text = "謹慎選擇Windows開機啟動程式，改善效能"
            MainMenu.LabelMenu01.text = "選擇最佳選項，發揮系統最大效能"

            ' MainMenu.Label1 is not this form's Label1. The unqualified Label1 near the end of
            ' the branch changes this form's label and leaves this one as set here; the same holds
            ' for MainMenu.Label2 to Label5.
            MainMenu.Label1.text = "加速工具 通過設定來實現最高效能"
            MainMenu.GroupUpdate.text = "自動更新設定"
            MainMenu.GroupBrowser.text = "維護瀏覽器"
            ' Label24 down to Label21 caption the browser maintenance items, and the en branch
            ' assigns them in the same order, so the two blocks can be compared line by line.
            MainMenu.Label24.text = "附加元件"
            MainMenu.Label23.text = "Cookies"
            MainMenu.Label22.text = "歷程記錄"
            MainMenu.Label21.text = "臨時檔案"

            MainMenu.GroupModule.text = "Selnerel的操作"
            MainMenu.CheckMonitor.text = "按CPU優先順序"
            MainMenu.CheckTune.text = "加速優化運行"
            MainMenu.GroupService.text = "關閉導致操作緩慢的服務"
            ' The full-width (ideographic) spaces are part of the caption and pad it. Replacing
            ' them with ASCII spaces changes the caption's width.
            MainMenu.CheckWMP.text = "WMA　　　 (常用視頻播放)"
            ' RealPlayer and QuickTime are padded with two ASCII spaces, while WMA and Bonjour use
            ' full-width spaces. The four captions therefore differ in their padding characters as
            ' well as their length, and swapping one kind of space for the other changes how they
            ' line up.
            MainMenu.CheckReal.text = "RealPlayer  (常用視頻播放)"
            MainMenu.CheckQuick.text = "QuickTime  (常用視頻播放)"
            MainMenu.CheckiTune.text = "Bonjour　　(常用Apple產品)"
            MainMenu.GroupClean.text = "移除垃圾數據"
            MainMenu.CheckOptDrive.text = "記錄到光碟機數據"
            MainMenu.CheckPrinter.text = "列印工作"
            MainMenu.CheckFile.text = "臨時檔案"
            MainMenu.CheckReg.text = "登錄檔"
            ' doTune, doStartup, doCPU, doWinIME, doWinPrinter, doWinPower and doRemove, seven
            ' buttons in all, read 運行 here and Run in the en branch. Only their Text is set, so
            ' what each button does is not touched by a language switch.
            MainMenu.doTune.text = "運行"
            MainMenu.Label20.text = "請勾選希望優化的選項"
            ' vbCrLf puts hard line breaks into the caption, and the matching English strings
            ' carry none. Line breaks therefore differ between the two languages.
            MainMenu.Label31.text = "在Windows啟動后，登錄到自動啟動的程式將會自動開始運行。" & vbCrLf & "通過關閉沒有必要或是使用頻率較低的程式，可以達到優化Windows并提高其操作速度的效果。" & vbCrLf & "請盡量不要關閉推薦設定為✔的程式"
            MainMenu.doStartup.text = "運行"
            ' HeaderText changes only the column headings of this grid, and rows already in it
            ' keep their cell contents.
            MainMenu.enable.HeaderText = "開啟關閉"
            MainMenu.Recommend.HeaderText = "推薦設定"
            MainMenu.StartupName.HeaderText = "名稱"
            MainMenu.IfDisabled.HeaderText = "關閉的情況下"
            MainMenu.Info.HeaderText = "資訊"
            MainMenu.exepath.HeaderText = "路徑"
            MainMenu.comp.HeaderText = "公司名稱"
            MainMenu.Label73.text = "繼續"
            ' Label57 holds two vbCrLf, so it shows as three lines. The en text for the same label
            ' is a single line, so a label sized for one layout may wrap differently in the other.
            MainMenu.Label57.text = "按【更新至最新狀態】確定是否已完成了卸載。" & vbCrLf & "在使用【刪除】按鍵卻沒有完成卸載軟體的情況下，" & vbCrLf & "請點擊【卸載工具】按鍵打開控制台的程式集一覽來進行卸載。"
            MainMenu.Label56.text = "請在下方影響系統效能的程式中選擇不必要的程式點擊「刪除」按鍵"
            ' Label57 quotes the captions of UninstallBtn and ReloadBtn in brackets in each
            ' branch, so renaming either button calls for a matching change to Label57 in the same
            ' branch.
            MainMenu.UninstallBtn.text = "卸載工具"
            MainMenu.ReloadBtn.text = "更新至最新狀態"
            ' The headers are assigned in the order 1, 5, 2, 3, 6, 7. Each line names its own
            ' column, so that order has no effect on display.
            MainMenu.Column1.HeaderText = "刪除"
            MainMenu.Column5.HeaderText = "分類"
            MainMenu.Column2.HeaderText = "名稱"
            MainMenu.Column3.HeaderText = "說明"
            MainMenu.Column6.HeaderText = "開發商"
            MainMenu.Column7.HeaderText = "命令"

            ' Label33, Label18, Label34 and Label36 carry steps 1 to 4 and Label37 a note. The
            ' step number is written into each string, so reordering these lines does not renumber
            ' the steps.
            MainMenu.Label33.Text = "步驟1 啟動能夠提高系統穩定性・加快系統運行速度的所有程式"
            ' The run of spaces after 點擊 holds the place that the English captions fill with
            ' [xxxxx]. Keep the gap when editing these four texts.
            MainMenu.Label18.Text = "步驟2 點擊      ，顯示運行中的程式清單"
            MainMenu.Label34.text = "步驟3 點擊        ，調整清單中個別程式的CPU優先順序"
            MainMenu.Label36.Text = "步驟4 點擊       ，在清單上顯示調整后優先順序"
            MainMenu.Label37.Text = "*備考 點擊        新增清單中沒有顯示的程式"
            MainMenu.doCPU.text = "運行"
            MainMenu.Priority.HeaderText = "優先順序"
            MainMenu.ProcessName.HeaderText = "名稱"
            ' DataGridViewTextBoxColumn2 and 3 are captioned here next to Priority and
            ' ProcessName, while DataGridViewTextBoxColumn1 and 4 to 8 are captioned later in the
            ' license block. The shared name prefix does not put them in one group.
            MainMenu.DataGridViewTextBoxColumn2.HeaderText = "路徑"
            MainMenu.DataGridViewTextBoxColumn3.HeaderText = "公司名稱"
            MainMenu.indexExe.text = "新增指定程式"
            ' reLoad's caption is the action that step 2 in Label18 describes, and indexExe's
            ' caption matches the note in Label37. Keep each button caption and its step text
            ' worded alike when changing either.
            MainMenu.reLoad.text = "顯示運行中的程式清單"
            MainMenu.doWinIME.text = "運行"
            MainMenu.Label62.text = "由與WindowsXP不相容的Office IME2007更改為Office IME2002/2003，加快漢字轉換的處理速度。"
            MainMenu.doWinPrinter.text = "運行"
            MainMenu.Label61.text = "登錄多個列印機的情況下，將會導致Windows的效能低下。刪除並不需要的列印機設定將會改善效能。"
            MainMenu.doWinPower.text = "運行"
            MainMenu.Label60.text = "電源選項設定為「省電」的情況下，將會導致系統效能低下。更改為高效能的情況下，可以更流暢的播放動畫，照片。"
            MainMenu.Label58.text = "UAC(使用者賬戶控制)有效的情況下，下載，檔案運行時將會顯示確認視窗。設定UAC無效將不會顯示確認視窗。"
            MainMenu.Label59.text = "※由於安全性降低，請在安裝防毒軟體后再進行此操作"
            MainMenu.WinDesc.text = "打開Windows的控制台，請按照以下指示來進行最優化設定"

            MainMenu.Label4.text = "目前尚未使用"
            ' This MainMenu.Label3 holds one vbCrLf and so shows as two lines, while the en text
            ' for it is one long line. This form's own Label3 is a different control.
            MainMenu.Label3.text = "根據防毒軟體的性質，在一般情況下即使在卸載后仍然會有部分數據留在電腦。" & vbCrLf & "在右側顯示曾經安裝過的防毒軟體。"
            MainMenu.Label91.text = "曾經安裝過的防毒軟體"
            MainMenu.Label14.text = "完全移除已安裝過的防毒軟體"

            MainMenu.GroupBox5.text = "購買註冊碼"
            MainMenu.Label106.text = "購買註冊碼（信用卡支付）"
            ' In this branch Label105 and Label104 repeat word for word the captions first given
            ' to this form's Label1 and Label2. Those two are overwritten at the end of the
            ' branch, so these MainMenu copies are the ones that keep this text.
            MainMenu.Label105.text = "○購買正式版本註冊碼"
            MainMenu.GroupBox4.text = "應用註冊碼"
            MainMenu.Label103.text = "延長所購買的正式版本註冊碼的使用期限"
            MainMenu.Label104.text = "○應用・更新正式版本註冊碼"

            MainMenu.GroupBox12.text = "註冊碼資訊"
            MainMenu.Label102.text = "登錄的電子郵箱"
            MainMenu.Label35.text = "註冊碼"
            MainMenu.Label19.text = "用戶ID"
            MainMenu.GroupBox8.text = "使用試用版本的用戶"

            MainMenu.InfoTuneDate.text = "請點擊購買註冊碼（畫面左下方）按鍵購買註冊碼。然後點擊應用註冊碼（畫面右下方）按鍵，填寫購買時發送到郵箱的用戶ID與註冊碼，升級至正式版本。"

            ' ▼ here, like ▶, ①, ②, ③ and ✔ elsewhere, is a literal character inside the string,
            ' as is all the Chinese text. Saving this file in a code page that lacks them would
            ' lose these characters from the captions.
            MainMenu.Label2.Text = "點擊▼選擇希望還原到的日期。"
            MainMenu.Label94.Text = "還原系統到任意時間"
            MainMenu.Label95.text = "手動更新至最新版本。"
            MainMenu.doUpdate.text = "▶手動下載更新檔案"

            MainMenu.GroupBox3.text = "網路資訊"
            MainMenu.GroupBox2.text = "註冊碼資訊"
            MainMenu.Label53.text = "種類"
            MainMenu.Label52.text = "有效期限"
            MainMenu.Label50.text = "銷售公司資訊"
            MainMenu.Label49.text = "用戶"
            MainMenu.GroupBox1.text = "PC資訊"
            MainMenu.Label48.text = "備考"
            MainMenu.Label47.text = "PC用戶"
            MainMenu.Label45.text = "內存"

            MainMenu.Label5.text = "提交錯誤檢測的安全軟體報告"
            MainMenu.Label99.text = "點擊【運行】按鍵開始下載卸載工具。"
            MainMenu.Label100.text = "下載卸載工具"
            MainMenu.doRemove.text = "運行"

            ' authLic opens the license block. DataGridViewTextBoxColumn1 and 4 to 8 follow in
            ' numeric order, then Column8 and Column9. Those two continue the Column names of the
            ' uninstall headers above but are captioned here, so look a header up by its exact
            ' name, not by its section.
            MainMenu.authLic.text = "認證"
            MainMenu.DataGridViewTextBoxColumn1.HeaderText = "種類"
            MainMenu.DataGridViewTextBoxColumn4.HeaderText = "註冊碼"
            MainMenu.DataGridViewTextBoxColumn5.HeaderText = "狀態"
            MainMenu.DataGridViewTextBoxColumn6.HeaderText = "開始"
            MainMenu.DataGridViewTextBoxColumn7.HeaderText = "結束"
            MainMenu.DataGridViewTextBoxColumn8.HeaderText = "還剩天數"
            MainMenu.Column8.HeaderText = "說明"
            MainMenu.Column9.HeaderText = "PC的用途"

            ' Only each menu item's Text is set. No caption in this method contains an ampersand,
            ' so none of these items gets an access key from here.
            MainMenu.ToolStripMenuItem1.text = "工具"
            MainMenu.MenuItemTools.text = "工具說明"
            MainMenu.MenuItemTune.text = "調整設定"
            MainMenu.MenuItemStartup.text = "啟動項設定"
            MainMenu.MenuItemUninstall.text = "卸載支援"
            MainMenu.MenuItemCPU.text = "CPU優先順序設定"
            MainMenu.MenuItemWindows.text = "Windows最優化設定"
            MainMenu.MenuItemSecure.text = "解決防毒軟體干擾設定"
            MainMenu.MenuItemLicense.text = "註冊碼管理"
            MainMenu.MenuItemRollback.text = "系統還原"
            MainMenu.MenuItemReport.text = "錯誤報告・改善建議"
            MainMenu.MenuItemLicence2.text = "註冊碼資訊"
            MainMenu.MenuItemPCInfo.text = "PC資訊"
            MainMenu.MenuItemVersion.text = "版本"
            MainMenu.SubTitle.text = "關於軟體・安裝工具一覽"

            ' Label83/Label82, Label86/Label87, Label84/Label85 and Label88/Label89 are pairs of
            ' continue and back captions, each set next to the page text it goes with. Label73
            ' further up gets a continue caption without a back partner in this method.
            MainMenu.Label83.text = "繼續"
            MainMenu.Label82.text = "返回"

            MainMenu.Label64.text = "安裝了Office2007的WindowsXP雖然也可以安裝IME2007，但是將會導致的漢字轉換速度變慢，恢復到IME2002可以更快的進行文字輸入操作。請將當前所設定的語言更換至【IME Standard 2002 Ver8.1】重新啟動電腦。"
            MainMenu.Label86.text = "繼續"
            ' Label13 only describes the effect of a restart. This method sets text and touches no
            ' registry value or system setting.
            MainMenu.Label13.text = "重啟Windows后UAC將無效"
            MainMenu.Label87.text = "返回"

            MainMenu.Label71.text = "從下拉式選單中選擇希望刪除的設備。"
            MainMenu.Label84.text = "繼續"
            MainMenu.Label70.text = "在顯示的列印機的一覽中，選中當前沒有使用的列印機點擊滑鼠右鍵。"
            MainMenu.Label85.text = "返回"
            MainMenu.Label65.text = "在列印機設定中存在沒有連接的相機，傳真的情況下，有可能會導致(特別是Adobe軟體)的啟動速度變慢。"
            ' The circled ① and ③ are plain characters in the caption, and the en text writes the
            ' same two numbers as 1 and 3.
            MainMenu.Label72.Text = "①・③在「通常情況下開啟」「高性能」等的情況時，也請不要選擇效能較低的設定。"

            MainMenu.Label88.text = "繼續"
            MainMenu.Label89.text = "返回"

            ' Label75/Label74 with MsgTune, Label76/Label77 with Label78, and Label79/Label80 with
            ' Label81 form three groups, each made of a retry caption, a continue caption and a
            ' completion message. The en branch keeps the same three groupings.
            MainMenu.Label75.text = "再一次"
            MainMenu.Label74.text = "繼續"
            MainMenu.MsgTune.text = "已完成最優化設定。部分修改將在重啟電腦之後應用"

            MainMenu.Label76.text = "再一次"
            MainMenu.Label77.text = "繼續"
            MainMenu.Label78.text = "開機自動啟動程式已設定完畢。重啟電腦應用當前設定。"

            MainMenu.Label79.text = "再一次"
            MainMenu.Label80.text = "繼續"
            MainMenu.Label81.text = "CPU優先順序已設定完畢。"

            ' GroupBox7 is numbered ② and GroupBox6 ① in their text, and Label110 and Label109
            ' repeat that numbering. The numbers come from the strings, so setting GroupBox7 first
            ' does not change which method is presented as the first one.
            MainMenu.GroupBox7.text = "②輸入用戶ID與登入密碼"
            MainMenu.Label17.text = "用戶ID"
            MainMenu.Label41.text = "密碼"
            MainMenu.Label110.text = "②輸入用戶ID與密碼，從所持有的註冊碼中選擇"
            MainMenu.Label109.text = "①直接輸入用戶ID與註冊碼"
            MainMenu.Label108.text = "通過以下兩種方法來設定使用的註冊碼。"
            MainMenu.GroupBox6.text = "①輸入用戶ID與註冊碼"
            MainMenu.Label42.text = "註冊碼"
            MainMenu.Label107.text = "用戶ID"
            MainMenu.appLic1.text = "確定"
            MainMenu.Label111.text = "選擇希望應用的註冊碼"
            MainMenu.appLic2.text = "確定"

            MainMenu.Label16.text = "使用註冊碼"
            MainMenu.Label112.text = "注意"
            MainMenu.StudyTitle.text = "請完成所下載的升級程式的更新"
            MainMenu.GroupStudy2.text = "重要的通知 2"
            MainMenu.Button37.text = "卸載"
            MainMenu.Label101.text = "卸載完畢后，請點擊右側的圖示開始使用軟體"

            MainMenu.Label116.text = "請確定下方「A」和「B」處，在存在多個防毒軟體的情況下，在卸載全部的防毒軟體之後重新下載安裝正規的防毒軟體"
            MainMenu.Label113.text = "是否已安裝了多個安全（防毒）軟體？"
            MainMenu.Label117.text = "多個防毒軟體相互監控可能導致PC的效能降低！"

            MainMenu.GroupStudy1.text = "重要的通知 1"
            MainMenu.ButtonStudy.text = "下一步"
            MainMenu.LabelStudy2.text = "Adobe軟體／Java環境／WindowsUpdate的升級程式是否已經下載完畢，但還沒有進行更新？"
            ' Label115 and Label116 both point to areas marked A and B, and the en texts place
            ' these in a screenshot below. Renaming those areas means editing both labels in both
            ' branches.
            MainMenu.Label115.text = "請確定下方「A」和「B」處是否存在尚未安裝的軟體圖示存在的情況下，請點擊▶▶完成更新安裝"
            MainMenu.Label114.text = "在沒有完成升級的情況下，將不會達到加速運行的效果！"


            ' These unqualified names are Me.Label1 to Me.Label4 again, so they replace the
            ' captions set at the top of this branch. Only these texts stay on screen. If this
            ' block moves above those lines, the earlier captions win instead.
            Label1.Text = "正在進行系統匹配。請稍等片刻。"
            Label2.Text = "正在進行匹配"
            Label3.Text = "SELNEREL-TUNE與電腦進行系統匹配。根據電腦的不同所需要的時間也不相同，需要十幾秒至十幾分鐘的時間。※注意 系統匹配過程中將會自動關閉網路瀏覽器。請在保存完畢后再點擊OK鍵進行系統匹配。"
            Label4.Text = "已完成系統匹配。自動進行優化，加速的調整。點擊OK後，使用下方的6種工具并參考其使用說明來進行更細緻的調整（移除阻礙），進一步提高系統的效能。"

            '註冊碼申請的アラート表示
            FormConfLic.Label1.text = "確定嗎？"
            FormConfLic.Text = "註冊碼的應用（延長使用期限）"

            FormInstError.Button1.Text = "更改"
            FormInstError.Button2.Text = "下一步"
            ' FormInstError gets its captions here as well, so it shows the chosen language
            ' whenever it is opened after this call.
            FormInstError.Label1.Text = "請指定Selnerel Tune的安裝位置"
            FormInstError.Label2.Text = "指定完畢后請點擊【下一步】按鍵"
            ' FormInstError.Text is the dialog's title bar. The five FormInstError assignments
            ' each target a different property, so their order among themselves has no effect.
            FormInstError.Text = "無法找到安裝位置"

        ElseIf language = "en" Then
            'button strings
            Me.Label1.Text = "Purchase Lisence"
            Me.Label2.Text = "Update/Apply Lisence"
            Me.Label3.Text = "Download Uninstaller"
            Me.Label4.Text = "Analyze"
            ' As in the tw branch, Label1 to Label4 here are replaced by the block near the end of
            ' this branch, and Label5 keeps this caption.
            Me.Label5.Text = "Start Tuning"
            'label strings
            Me.Label6.Text = "User ID"
            Me.Label8.Text = "Expiration Date"
            Me.Label9.Text = "Lisence Duration"
            Me.Label10.Text = "Release"
            Me.ShadeText.Text = "Starting Up…"
            Me.GroupBox1.Text = "Account"
            Me.GroupBox2.Text = "Notification"

            MainMenu.DisLic.Text = "Not Available"
            MainMenu.Dis1.Text = "Not Available"
            MainMenu.Dis2.Text = "Not Available"
            MainMenu.Dis3.Text = "Not Available"
            MainMenu.Dis4.Text = "Not Available"
            MainMenu.Dis5.Text = "Not Available"
            MainMenu.Dis6.Text = "Not Available"
            MainMenu.Dis7.Text = "Not Available"

            ' None of the English LabelMenu texts contains a vbCrLf, so any line breaks shown for
            ' long ones such as LabelMenu09 come from the label itself.
            MainMenu.Label12.Text = "Administration Tools (use as it needed)"
            MainMenu.LabelMenu10.Text = "Bug Report/Feature Request"
            MainMenu.LabelMenu09.Text = "Download and update to the latest version (Selnerel is automatically updated with default settings)"
            MainMenu.LabelMenu08.Text = "Rollback to pre-optimized settings (use this function if problems occur after optimization)"
            MainMenu.LabelMenu07.Text = "Purchase/update/apply lisence"
            MainMenu.LabelMenu06.Text = "Completely delete security software to optimize performance"
            MainMenu.LabelMenu05.Text = "Display a list of optimizable Windows settings"
            MainMenu.LabelMenu04.Text = "Allocate more CPU to frequently used programs"
            MainMenu.LabelMenu03.Text = "Support uninstallation of programs that harming stability and performance"
            MainMenu.LabelMenu02.Text = "Carefully screen programs starting on boot to speed up PC boot process"
            MainMenu.LabelMenu01.Text = "Select multiple optimization options to maximize performance"

            MainMenu.Label1.Text = "Optimization Tools (set up all sections makes your PC fly)"
            MainMenu.GroupUpdate.Text = "Auto-update configuration"
            MainMenu.GroupBrowser.Text = "Browser Maintenance"
            MainMenu.Label24.Text = "Add-ons"
            MainMenu.Label23.Text = "Cookie"
            MainMenu.Label22.Text = "History"
            MainMenu.Label21.Text = "Temporary Files"

            MainMenu.GroupModule.Text = "Preferences"
            MainMenu.CheckMonitor.Text = "CPU Priority Control"
            MainMenu.CheckTune.Text = "Performance/Stability Optimization"
            MainMenu.GroupService.Text = "Stop Services that harming performance"
            ' Each English service caption uses only single ASCII spaces, so unlike the tw
            ' captions they are not lined up by padding.
            MainMenu.CheckWMP.Text = "WMA (Resident Movie Player)"
            MainMenu.CheckReal.Text = "RealPlayer (Resident Movie Player)"
            MainMenu.CheckQuick.Text = "QuickTime (Resident Movie Player)"
            MainMenu.CheckiTune.Text = "Bonjour (Resident Program for Apple Products)"
            MainMenu.GroupClean.Text = "Clean up unnecessary data"
            MainMenu.CheckOptDrive.Text = "Write data out to optical drive"
            MainMenu.CheckPrinter.Text = "Printer jobs"
            MainMenu.CheckFile.Text = "Temporary files"
            MainMenu.CheckReg.Text = "Registry keys"
            MainMenu.doTune.Text = "Run"
            MainMenu.Label20.Text = "Check optimization targets and click run to tune your PC up"
            ' Label31 ends with a space inside the quotes, and its double spaces between sentences
            ' are part of the caption. Unlike the tw text it has no vbCrLf.
            MainMenu.Label31.Text = "On Windows, programs registered as, Startup will automatically start running as PC boots.  Disabling unnecessary/rarely-used programs auto-startup will increase system stability and performance.  Recommended settings are shown as red checks. "
            MainMenu.doStartup.Text = "Run"
            MainMenu.enable.HeaderText = "Disable/Enable"
            MainMenu.Recommend.HeaderText = "Recommended Settings"
            MainMenu.StartupName.HeaderText = "Name"
            MainMenu.IfDisabled.HeaderText = "If disabled"
            MainMenu.Info.HeaderText = "Description"
            MainMenu.exepath.HeaderText = "Path"
            MainMenu.comp.HeaderText = "Company"
            MainMenu.Label73.Text = "Next"
            MainMenu.Label57.Text = "[Update Info] will reload current status of programs. If [Delete] button doesn't work, click [Uninstaller] button to clean uninstall from program list."
            MainMenu.Label56.Text = "Following is the list of programs that can harm system performance and stability"
            MainMenu.UninstallBtn.Text = "Uninstaller"
            MainMenu.ReloadBtn.Text = "Update Info"
            MainMenu.Column1.HeaderText = "Delete"
            MainMenu.Column5.HeaderText = "Category"
            MainMenu.Column2.HeaderText = "Name"
            MainMenu.Column3.HeaderText = "Description"
            MainMenu.Column6.HeaderText = "Company"
            MainMenu.Column7.HeaderText = "Command"

            MainMenu.Label33.Text = "Step1. Start up all programs to optimize performance and stability"
            ' [xxxxx] is shown literally. Nothing in this method replaces it, so the marker stays
            ' on screen unless Label18, Label34, Label36 or Label37 is rewritten after this call.
            MainMenu.Label18.Text = "Step2. Click [xxxxx], to list running programs"
            MainMenu.Label34.Text = "Step3. Click [xxxxx], to priolitize CPU allocation for each program"
            MainMenu.Label36.Text = "Step4. Click [xxxxx], to apply CPU priority configuration"
            MainMenu.Label37.Text = "Click [xxxxx] to configure CPU allocation priority for programs that can't be listed here"
            MainMenu.doCPU.Text = "Run"
            MainMenu.Priority.HeaderText = "Priority"
            MainMenu.ProcessName.HeaderText = "Name"
            MainMenu.DataGridViewTextBoxColumn2.HeaderText = "Path"
            MainMenu.DataGridViewTextBoxColumn3.HeaderText = "Company"
            MainMenu.indexExe.Text = "Add programs not listed above"
            MainMenu.reLoad.Text = "List running programs"
            MainMenu.doWinIME.Text = "Run"
            MainMenu.Label62.Text = "Switch Office IME2007, which tend to lead low performance of WindowsXP, to Office IME2002/2003 to speeding up Kanji translation process."
            MainMenu.doWinPrinter.Text = "Run"
            MainMenu.Label61.Text = "Registering multiple printers can decrease Windows performance.  Tuning up Windows by deleting unnecessary printer settings."
            MainMenu.doWinPower.Text = "Run"
            ' Doubled quotes inside a Visual Basic string stand for one quote character, so the
            ' caption shows Power Saver between two ordinary double-quote characters.
            MainMenu.Label60.Text = "If you set ""Power Saver"" for battery life settings on Windows, it can diminish system performance. Setting the configuration to maximize system performance will provide smooth movie playing/graphic experience."
            MainMenu.Label58.Text = "If UAC(User Account Control) is enabled, Windows shows confirmation dialogs every time downloading/executing programs. Disabling UAC can suppress dialogs."
            MainMenu.Label59.Text = "(Please install Anti-virus software before disabling this function)"
            MainMenu.WinDesc.Text = "Open up Windows Panel, and follow the directions to optimize its settings."

            MainMenu.Label4.Text = "currently not used"
            MainMenu.Label3.Text = "Security software leaves part of its data even it is already uninstalled. These data can harm Windows performance and stability.  Security softwares that have been installed are listed on right pane."
            MainMenu.Label91.Text = "Security software that have been installed before"
            MainMenu.Label14.Text = "Completely clean uninstall security softwares"

            MainMenu.GroupBox5.Text = "Purchase license"
            MainMenu.Label106.Text = "Purchase license (with a credit card)"
            MainMenu.Label105.Text = "Purchase production license"
            MainMenu.GroupBox4.Text = "Apply License"
            MainMenu.Label103.Text = "Extend expiration date by applying purchased license"
            MainMenu.Label104.Text = "Update/Apply production license"

            MainMenu.GroupBox12.Text = "License Information"
            MainMenu.Label102.Text = "Registered email"
            MainMenu.Label35.Text = "License key"
            MainMenu.Label19.Text = "User ID"
            MainMenu.GroupBox8.Text = "For those who downloaded trial version from Vector and want to upgrade to commercial version"

            MainMenu.InfoTuneDate.Text = "Purchase commercial license from Vector by clicking ""Purchase license"" button. Your user ID and license key will be emailed from Vector right after registration. Next, click Apply license button and enter user ID and license key."

            MainMenu.Label2.Text = "Click select box to select date to restore your backuped PC configuration"
            MainMenu.Label94.Text = "Restore PC configuration to specified date"
            MainMenu.Label95.Text = "Manually update Selnerel to the latest version"
            MainMenu.doUpdate.Text = "Start downloading files for manual update"

            MainMenu.GroupBox3.Text = "Network information"
            ' These GroupBox2 and GroupBox1 are MainMenu's own boxes. This form's GroupBox1 and
            ' GroupBox2 were set to Account and Notification at the top of the branch.
            MainMenu.GroupBox2.Text = "License information"
            MainMenu.Label53.Text = "Category"
            MainMenu.Label52.Text = "Expiration date"
            MainMenu.Label50.Text = "Distributor information"
            MainMenu.Label49.Text = "User"
            MainMenu.GroupBox1.Text = "PC information"
            MainMenu.Label48.Text = "Remark"
            MainMenu.Label47.Text = "PC user"
            MainMenu.Label45.Text = "Memory"

            MainMenu.Label5.Text = "Report security software misdetecting Selnerel"
            MainMenu.Label99.Text = "Clicking ""Run"" will start downloading uninstaller"
            MainMenu.Label100.Text = "Download uninstaller"
            MainMenu.doRemove.Text = "Run"

            MainMenu.authLic.Text = "Verify"
            MainMenu.DataGridViewTextBoxColumn1.HeaderText = "Category"
            MainMenu.DataGridViewTextBoxColumn4.HeaderText = "License key"
            MainMenu.DataGridViewTextBoxColumn5.HeaderText = "Status"
            MainMenu.DataGridViewTextBoxColumn6.HeaderText = "Start"
            MainMenu.DataGridViewTextBoxColumn7.HeaderText = "End"
            MainMenu.DataGridViewTextBoxColumn8.HeaderText = "Days left"
            MainMenu.Column8.HeaderText = "Explanation"
            MainMenu.Column9.HeaderText = "PC usage"

            MainMenu.ToolStripMenuItem1.Text = "Tool"
            MainMenu.MenuItemTools.Text = "Tool description"
            MainMenu.MenuItemTune.Text = "Tuning configuration"
            MainMenu.MenuItemStartup.Text = "Startup configuration"
            MainMenu.MenuItemUninstall.Text = "Uninstall support"
            MainMenu.MenuItemCPU.Text = "CPU Priority Control"
            MainMenu.MenuItemWindows.Text = "Windows configuration optimization"
            MainMenu.MenuItemSecure.Text = "Moderate security softwares conflics"
            MainMenu.MenuItemLicense.Text = "License management"
            MainMenu.MenuItemRollback.Text = "Rollback"
            ' MenuItemReport shares its text with LabelMenu10, and MenuItemCPU shares its text
            ' with CheckMonitor. These are separate assignments, so rewording one leaves the other
            ' as it was.
            MainMenu.MenuItemReport.Text = "Bug Report/Feature Request"
            MainMenu.MenuItemLicence2.Text = "License information"
            MainMenu.MenuItemPCInfo.Text = "PC information"
            MainMenu.MenuItemVersion.Text = "Version"
            MainMenu.SubTitle.Text = "About this software/components of the software"

            MainMenu.Label83.Text = "Next"
            MainMenu.Label82.Text = "Back"

            MainMenu.Label64.Text = "Installing Office2007 to Windows XP silently install IME2007 at the same time. Since IMS2007 doesn't work well with Windows XP, restoring default IME2002 on XP will make typing smooth and easy. Switch to IME Standard 2002 Ver8.1"" and reboot Windows."
            MainMenu.Label86.Text = "Next"
            MainMenu.Label13.Text = "After rebooting Windows, UAC will be disabled"
            MainMenu.Label87.Text = "Back"

            MainMenu.Label71.Text = "Select devices to delete from pull-down menue"
            MainMenu.Label84.Text = "Next"
            MainMenu.Label70.Text = "Select unnecessary a printer and right click it. "
            MainMenu.Label85.Text = "Back"
            MainMenu.Label65.Text = "If unconnected devices(cameras, scanners, etc) are on the list of printer configuration, some programs(especially Adobe related software) start process can be really slow."
            MainMenu.Label72.Text = "1 and 3, select ""Always On"", ""High Performance"" so that PC performance won't decrease even when PC is unpluged and working on battery mode."

            MainMenu.Label88.Text = "Next"
            MainMenu.Label89.Text = "Back"

            MainMenu.Label75.Text = "Again"
            MainMenu.Label74.Text = "Next"
            MainMenu.MsgTune.Text = "Optimization is completed. Some settings will be activated after re-booting."

            MainMenu.Label76.Text = "Again"
            MainMenu.Label77.Text = "Next"
            MainMenu.Label78.Text = "Startup configuration is completed. These changes will be activated after re-booting."

            MainMenu.Label79.Text = "Again"
            MainMenu.Label80.Text = "Next"
            MainMenu.Label81.Text = "CPU priority control configuration is completed. "

            ' The 1. and 2. prefixes are written into the strings in place of the circled numbers
            ' used in the tw branch. As there, GroupBox7 is set before GroupBox6.
            MainMenu.GroupBox7.Text = "2. Authenticate user ID and login password."
            MainMenu.Label17.Text = "User ID"
            MainMenu.Label41.Text = "Password"
            MainMenu.Label110.Text = "2. Authenticate user ID and login password, and select one from your license key list"
            MainMenu.Label109.Text = "1. Directry enter user ID and license key"
            MainMenu.Label108.Text = "Select a license. There two ways to select it."
            MainMenu.GroupBox6.Text = "1. Enter user ID and license key"
            MainMenu.Label42.Text = "License key"
            MainMenu.Label107.Text = "User ID"
            MainMenu.appLic1.Text = "OK"
            MainMenu.Label111.Text = "Click and select applying license key"
            MainMenu.appLic2.Text = "OK"

            MainMenu.Label16.Text = "Using license key"
            MainMenu.Label112.Text = "Caution"
            MainMenu.StudyTitle.Text = "Please complete updating Selnerel if the lates version is already downloaded"
            MainMenu.GroupStudy2.Text = "Important note (2)"
            MainMenu.Button37.Text = "Uninstall"
            MainMenu.Label101.Text = "Please click a righ icon to start using software after completing uninstallation"

            MainMenu.Label116.Text = "Check area A and B on the below screenshot. If multiple security softwares are found, please uninstall all of them and re-install proper software."
            MainMenu.Label113.Text = "Does this PC have multiple security/anti-virus softwares?"
            MainMenu.Label117.Text = "Multiple security softwares in one PC often greatly harm PC's performance and stability.This is caused by that all security software monitor each other's processes, which use a lot of resources."

            MainMenu.GroupStudy1.Text = "Important note (1)"
            MainMenu.ButtonStudy.Text = "Next"
            MainMenu.LabelStudy2.Text = "Are update programs (Adobe, Java, Windows Update) properly installed after download?Leaving them not installed can decrease PC performance."
            ' Label115 asks for a click on [xxxx], four x rather than the five used in the step
            ' captions, and no code here fills it in.
            MainMenu.Label115.Text = "Check if there is no software waiting to be installed. If there are some not installed, please complete installing them. After completing all installations, click [xxxx] to proceed."
            MainMenu.Label114.Text = "It is necessary to install after download to enjoy optimized performance!"


            ' As in the tw branch, these are Me.Label1 to Me.Label4 and replace the captions set
            ' at the top of this branch. The later assignment is the one that shows.
            Label1.Text = "System matching process is undergoing. Please wait until it completes."
            ' Label2 repeats the opening sentence of Label1 and ends with a space, which is part
            ' of the caption. Both replace the purchase and update captions given to these labels
            ' at the top of the branch.
            Label2.Text = "System matching process is undergoing. "
            Label3.Text = "Processing SELNEREL-TUNE and PC system matching. The duration of this process differs depending on various elements, but it's about 10sec to 10min to complete.Caution: During this process, Web browser will be closed. Please save unsaved work before clicking OK."
            Label4.Text = "System matching process is completed. Automatic system optimization is completed.After clicking OK button, please proceed to fine grain tuning sections to remove bottlenecks to boost your PC."

            'Comfirm AppLisence
            FormConfLic.Label1.Text = "Is it OK to proceed?"
            ' Title bar of the confirmation dialog, paired with the question in Label1 just above.
            FormConfLic.Text = "Apply license (extend expiration date)"
            'FormInstError

            FormInstError.Button1.Text = "Change"
            ' In each branch Label2 tells the user to press the button that Button2 is captioned
            ' as, so renaming Button2 calls for a matching change to Label2 in the same branch.
            FormInstError.Button2.Text = "Next"
            FormInstError.Label1.Text = "Please specify install destination"
            FormInstError.Label2.Text = "After specifying proper location, click Next"
            FormInstError.Text = "Can't find the specified location"
        End If
    End Sub
#End Region

End Class
