' Declares part of the main form: its designer component container and tooltip, plus Short
' form-level fields that hold scan and port-display state.
Option Strict Off
Option Explicit On
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmNsMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Public, so code outside the form can reach this tooltip directly.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
    '-----------------------------------------------------
    Dim FrmWidth, FrmHeight As Short            'フォームの幅と高さ
    Dim flg As Short 'スキャン終了フラグ
    Dim GpAdr As Short 'スキャン中IONアドレス
    Dim PTiom As Short 'ポート表示用ロジック値 (+&H100)保存
    Dim OrgFlg As Short
#End Region 
End Class
