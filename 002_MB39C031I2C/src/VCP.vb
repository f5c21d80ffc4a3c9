' Talks to an FM3 board over a USB virtual COM port through one shared SerialPort. Open finds the
' port in one of two ways: it searches WMI for devices whose names carry the FSEU or SIL virtual
' port string, or it takes a given port name. It then sets the port to 115200 baud with CR line
' endings. Write clears pending input and sends a CR-terminated command, and Read turns whatever
' bytes have already arrived into trimmed printable text. GetFirmName and GetFirmVersion each send
' a query, wait briefly and read the reply, and FirmCheck uses the name reply to confirm the
' expected firmware; Open must succeed first, or Write and Read return False without touching the
' port.
Imports  System.IO.Ports  'Imports は Namespace スタートより下部でImportsをしてやる必要がある。
Imports Microsoft.VisualBasic
Imports System.Threading
Imports System.Runtime.InteropServices

Public Class VCP

	'VCP Command Define
	Private Const FM3_USB_DEVICE_NAME_FSEU As String = "FSEU Virtual Communications Port" 	'見つけるVCP COMポートには、こんな文字列が含まれている。
	Private Const FM3_USB_DEVICE_NAME_SIL As String = "SIL Virtual Communications Port" 	'見つけるVCP COMポートには、こんな文字列が含まれている。

	Private Const FM3_VCP_FIRM_NAME As String = "Intelligent LED host firm for FM3"	'見つけるFM3のファームウェア名称には、こんな文字列が含まれている。

	''' <summary>
	''' Shared by every method here, so only one port is in use at a time; Open reconfigures it and
	''' Close releases it.
	''' </summary>
	Private Shared VCP_Port As New SerialPort()			'VCP用シリアルポート
	Private Shared Timer_test As New System.Timers.Timer

	'v-------<Uuse Local Timer Wait>-------v
	Public Shared Sub Waittime(ByVal mSec As Long)
		Dim timer As Long
		For timer = 0L To mSec - 1 Step 10L
			Sleep(10)
			DoEvents()
		Next
	End Sub
	'^-------<Uuse Local Timer Wait>-------^

#Region "Virtual Communication Command"
	'====================================================================================================
	'   機能　 ：　ファームウェア名称取得
	'   入力　 ：　String：FirmName
	'   出力　 ：　True：送受信成功		False：送受信失敗
	'====================================================================================================
	Friend Shared Function GetFirmName(ByRef FirmName As String) As Boolean
		Write("IDN?")
		' The pause gives the board time to answer, because Read takes only bytes already buffered
		' and does not wait for more; if nothing has arrived, FirmName keeps the value it had
		' before the call.
		Waittime(10)
		Read(FirmName)

		'IDNは、ressonと被って処理されるので、「IDN?」の表記は削除して、スペースに置き換える処理を追加。
		FirmName = FirmName.Replace("IDN?", " ")
		Return True
	End Function
	'====================================================================================================
	'   機能　 ：　ファームウェアのバージョン取得
	'   入力　 ：　String：FirmVersion
	'   出力　 ：　True：送受信成功		False：送受信失敗
	Friend Shared Function GetFirmVersion(ByRef FirmVersion As String) As Boolean	'＜新機能＞ファームウェアのバージョンを取得するかんす
		Write("VER?")
		Waittime(10)
		Read(FirmVersion)

		' As with the name query, the command text that comes back inside the reply is blanked
		' out.
		FirmVersion = FirmVersion.Replace("VER?", " ")
		Return True

	End Function

	'====================================================================================================
	'   機能　 ：　ファーム読み込み(ファームウェア名称チェック)
	'   入力　 ：　Boolean：VersionCheck
	'   出力　 ：　True：ファームウェア名称一致		False：ファームウェア名称不一致
	Friend Shared Function FirmCheck(ByVal VersionCheck As Boolean) As Boolean
		Dim FirmName As String = ""			'FM3ファームウェア名称保存用変数
		Dim MesRes As DialogResult
		'ファームウェア名称取得
		GetFirmName(FirmName)
		'ファームウェア名称チェック
		If FirmName.Contains(FM3_VCP_FIRM_NAME) = False Then
			MessageBox.Show("Conneting FM3 firm isn't correct!!" & vbCrLf & "Confirm FM3 firm.", "FM3 Virtual Communication Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return False
		End If

		' On success a WScript.Shell popup reports it and closes by itself after 1 second, so no
		' click is needed.
		Dim wsh As Object = CreateObject("WScript.Shell")
		MesRes = wsh.Popup("Success Virtual COM Port Communication!!", 1, "FM3 Virtual COM Communication", MessageBoxButtons.OK)

		'--- 処理成功
		Return True

	End Function
	
	'--------------------------------------------------------------------------------------------------------------
	Private Shared Function FindComPortFromKey() As String
		Dim nameCom As Object
		' Asks WMI for Plug and Play entities of the given class GUID whose display name includes
		' "(COM", then keeps only those containing either virtual port device string.
		Dim wmi As Object = GetObject("winmgmts:\\.\root\cimv2")
		Dim colPorts As Object _
			= wmi.ExecQuery("Select * from Win32_PNPEntity " + _
		   "Where (ClassGuid = '{4D36E978-E325-11CE-BFC1-08002BE10318}') " + _
		   "and (Name like '%(COM%)')")

		Dim retStr As String = ""
		For Each nameCom In colPorts
			If nameCom.Name.Contains(FM3_USB_DEVICE_NAME_FSEU) = True Or _
			   nameCom.Name.Contains(FM3_USB_DEVICE_NAME_SIL) Then
				' Several matching devices are joined with CRLF in one string; with no match the
				' result is an empty string, which Open then fails to match against any port.
				If retStr <> "" Then
					retStr &= vbCrLf
				End If
				retStr &= nameCom.Name

			End If
		Next

		Return retStr

	End Function
	''' <summary>
	''' Selects how Open uses SearchName: DeviceName mode ignores it for the search and matches WMI
	''' device names instead, while PortName mode treats it as the port name itself.
	''' </summary>
	Friend Enum SearchMode As Int32		'ファームウェア読込ファームウェアの場所指定もしくは、名称検索
		PortName = &H1					'コムポートの場所検索
		DeviceName = &H2
	End Enum
	
	'====================================================================================================
	'   機能　 ：　VCPの接続
	'   入力　 ：　String：Search name
	'   入力　 ：　SearchMode ：Searchname is a Port name or device Name
	'   出力　 ：　True：
	Friend Shared Function Open(ByVal SearchName As String, _
					  Optional ByRef Mode As SearchMode = SearchMode.DeviceName) As Boolean
		Dim i As Int32
		Dim portName() As String
		Dim targetPortName As String
		Dim ret As Boolean = True

		'見つけるVCP COMポートには、「FSEU Virtual Communications Port」or「SIL Virtual Communications Port」という文字列が含まれている。
		'COMポート（決め打ちなし）
		portName = SerialPort.GetPortNames()

		If Mode = SearchMode.DeviceName Then
			' Port names are matched in parentheses within the WMI names, such as "... (COM5)".
			targetPortName = FindComPortFromKey()
		Else
			targetPortName = SearchName
		End If


		'--- ポート名検索ループ
		For i = portName.Length - 1 To 0 Step -1
			'登録されているポート名が一致したら、シリアルポートを開く
			If targetPortName.Contains("(" & portName(i) & ")") = True Or targetPortName = portName(i) Then
				Exit For
			End If
		Next
		
		'--- ポートが見つかったかどうか
		If i = -1 Then	'見つからず

			'--- Open失敗
			ret = False
			' Reached when the loop ends without Exit For, which leaves i at -1; the current port
			' is left as it was and False is returned after the message.
			If Mode = SearchMode.DeviceName Then
				targetPortName = SearchName
			End If
			MessageBox.Show("Nothing 'FSEU Virtual Communications Port' or 'SIL Virtual Communications Port' !!" + vbCr + _
				 "Check connection.", "FM3 VCP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return ret
		End If

		'--- ポートが開いていれば、一旦閉じる
		If VCP_Port.IsOpen = True Then
			' Closing first lets PortName and the other settings be changed, since SerialPort
			' refuses a new PortName while open.
			VCP_Port.Close()
		End If

		'--- ポートOpen
		VCP_Port.PortName = portName(i)
		VCP_Port.BaudRate = 115200		 '9600 19200 38400 57600 115200
		VCP_Port.DtrEnable = True
		' WriteLine appends this CR to every command sent.
		VCP_Port.NewLine = vbCr
		VCP_Port.ReadTimeout = 100
		If VCP_Port.IsOpen = False Then
			' Any exception from opening, such as the port being held elsewhere, propagates to the
			' caller.
			VCP_Port.Open()
		End If

		'--- Open成功
		Return ret

	End Function

	'|機能　 ：　VCP切断
	'|====================================================================================================
	Friend Shared Sub Close()
		If VCP_Port.IsOpen = True Then

			VCP_Port.Close()

		End If
	End Sub

	'====================================================================================================
	'   機能　 ：　FM3 VCPへの書き込み
	'   入力　 ：　String：送信文字列
	'   出力　 ：　True：書込成功		False：書込失敗
	Friend Shared Function Write(ByVal Sendstr As String) As Boolean
		Dim ret As Boolean = True

		'--- ポートオープン状態チェック
		If VCP_Port.IsOpen = False Then
			ret = False
			Return ret		'<<<<<<----エラーリターン！ ポートがOpenされてない....
		End If

		'v--------------------------<<<送信処理>>>---------------------------v
		'--- 入力バッファークリア(ポートOpen中)
		Try
			' Dropping stale input first means the following Read sees only what arrives after
			' this command.
			VCP_Port.DiscardInBuffer()
		Catch ex As Exception							'プログラムがクラッシュするのを回避する。
			MessageBox.Show(ex.Message, "FM3 VCP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			ret = False
			Return ret		'<<<<<<----エラーリターン！"
		End Try

		'--- 文字列送信
		Try
			VCP_Port.WriteLine(Sendstr)
		Catch ex As Exception							'プログラムがクラッシュするのを回避する。
			MessageBox.Show(ex.Message, "FM3 VCP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			ret = False
		End Try
		'--- Write成功
		Return ret

	End Function

	'====================================================================================================
	'   機能　 ：　FM3 VCPからの読み込み
	'   入力　 ：　String：受信文字列
	'   出力　 ：　True：読込成功		False：読込失敗
	Friend Shared Function Read(ByRef Recievstr As String) As Boolean
		Dim ret As Boolean = True
		Dim receivebyte As Integer
		Dim listdata As New List(Of Byte)

		'--- ポートオープン状態チェック
		If VCP_Port.IsOpen = False Then
			ret = False
			Return ret		'<<<<<<----エラーリターン！ ポートがOpenされてない....
		End If
		
		'--- 受信データ数取得
		Try
			' BytesToRead is a snapshot, and bytes that arrive after it stay for a later Read or
			' are dropped by the next Write.
			receivebyte = VCP_Port.BytesToRead
		Catch ex As Exception							'プログラムがクラッシュするのを回避する。
			MessageBox.Show(ex.Message, "FM3 VCP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			ret = False
		End Try

		'--- 受信データあり
		If receivebyte > 0 Then
			Dim receivedata(receivebyte - 1) As Byte
			'v--------------------------<<<受信処理(ポート番号)>>>---------------------------v
			'--- 受信データ取得
			Try
				VCP_Port.Read(receivedata, 0, receivebyte)
			Catch ex As Exception							'プログラムがクラッシュするのを回避する。
				MessageBox.Show(ex.Message, "FM3 VCP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				ret = False
			End Try
			'--- 英数字以外は強制変換
			For i = 0 To receivebyte - 1 Step 1
				' Every byte outside printable ASCII 0x20 to 0x7E, including CR and LF, becomes a
				' space, and Trim then removes the blanks at the ends; for example the bytes "OK"
				' CR LF give "OK".
				If (receivedata(i) < &H20) Or (receivedata(i) > &H7E) Then
					receivedata(i) = &H20
				End If
			Next
			'--- 文字列に変換
			Recievstr = System.Text.Encoding.GetEncoding(932).GetString(receivedata)
			Recievstr = Recievstr.Trim()
		Else
			' With no bytes waiting, the result is False and Recievstr is left as the caller
			' passed it.
			ret = False
		End If

		Return ret

	End Function
#End Region
End Class
