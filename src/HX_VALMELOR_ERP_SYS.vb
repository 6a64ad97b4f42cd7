' Declares the controls of a designer-generated Windows Forms form as Friend WithEvents fields,
' followed by a few private state fields. Every member of the class can read and set these fields.
' WithEvents lets methods of the class handle the controls' events through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Most controls come in sets that share one prefix: a Panel ending in _p, a Label ending in
    ''' _lb and a PictureBox ending in _pb. Friend makes each one reachable from any code in the
    ''' same assembly.
    ''' </summary>
    Friend WithEvents 合約結案控制表_lb As Label
    Friend WithEvents 合約結案控制表_pb As PictureBox
    Friend WithEvents 合約工程圖庫管理_p As Panel
    Friend WithEvents 合約工程圖庫管理_lb As Label
    Friend WithEvents 合約工程圖庫管理_pb As PictureBox
    Friend WithEvents 工程分區控制表_p As Panel
    Friend WithEvents 工程分區控制表_lb As Label
    Friend WithEvents 工程分區控制表_pb As PictureBox
    Friend WithEvents 客戶資料表_p As Panel
    Friend WithEvents 客戶資料表_lb As Label
    Friend WithEvents 客戶資料表_pb As PictureBox
    Friend WithEvents 請購單申請_p As Panel
    Friend WithEvents 請購單申請_lb As Label
    Friend WithEvents 請購單申請_pb As PictureBox
    Friend WithEvents 請購單核準_p As Panel
    Friend WithEvents 請購單核準_lb As Label
    Friend WithEvents 請購單核準_pb As PictureBox
    Friend WithEvents 請購一覽表_p As Panel
    Friend WithEvents 請購一覽表_lb As Label
    Friend WithEvents 請購一覽表_pb As PictureBox
    Friend WithEvents 採購單詢價_p As Panel
    Friend WithEvents 採購單詢價_lb As Label
    Friend WithEvents 採購單詢價_pb As PictureBox
    Friend WithEvents 採購單編輯_p As Panel
    Friend WithEvents 採購單編輯_lb As Label
    Friend WithEvents 採購單編輯_pb As PictureBox
    Friend WithEvents 採購單一級核准_p As Panel
    Friend WithEvents 採購單一級核准_lb As Label
    Friend WithEvents 採購單一級核准_pb As PictureBox
    Friend WithEvents 採購單二級核准_p As Panel
    Friend WithEvents 採購單二級核准_lb As Label
    Friend WithEvents 採購單二級核准_pb As PictureBox
    Friend WithEvents 採購單一覽表_p As Panel
    Friend WithEvents 採購單一覽表_lb As Label
    Friend WithEvents 採購單一覽表_pb As PictureBox
    Friend WithEvents 採購驗收對帳表_p As Panel
    Friend WithEvents 採購驗收對帳表_lb As Label
    Friend WithEvents 採購驗收對帳表_pb As PictureBox
    Friend WithEvents 入庫驗收單_p As Panel
    Friend WithEvents 入庫驗收單_lb As Label
    Friend WithEvents 入庫驗收單_pb As PictureBox
    Friend WithEvents 合約驗收控制表1_p As Panel
    Friend WithEvents 合約驗收控制表1_lb As Label
    Friend WithEvents 合約驗收控制表1_pb As PictureBox
    Friend WithEvents 供應商管理_p As Panel
    Friend WithEvents 供應商管理_lb As Label
    Friend WithEvents 供應商管理_pb As PictureBox
    Friend WithEvents 合約驗收單1_p As Panel
    Friend WithEvents 合約驗收單1_lb As Label
    Friend WithEvents 合約驗收單1_pb As PictureBox
    Friend WithEvents 樣品採購驗收對帳表_p As Panel
    Friend WithEvents 樣品採購驗收對帳表_lb As Label
    Friend WithEvents 合約報價單審核_p As Panel
    Friend WithEvents 合約報價單審核_lb As Label
    Friend WithEvents 合約報價單審核_pb As PictureBox
    ''' <summary>
    ''' Fields ending in _dgv, here and further down, are DataGridView controls. Being WithEvents,
    ''' each can send events such as cell clicks to Handles-clause methods.
    ''' </summary>
    Friend WithEvents 合約未放行_dgv As DataGridView
    Friend WithEvents 合約預估利潤_dgv As DataGridView
    ''' <summary>
    ''' Fields ending in _tsm are menu items. A ToolStripMenuItem raises Click when chosen, and a
    ''' Handles clause in this class can catch it.
    ''' </summary>
    Friend WithEvents 供應商商品單價設定_tsm As ToolStripMenuItem
    Friend WithEvents 供應商商品單價設定_p As Panel
    Friend WithEvents 供應商商品單價設定_lb As Label
    Friend WithEvents 供應商商品單價設定_pb As PictureBox
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents LINE使用者管理表_tsm As ToolStripMenuItem
    Friend WithEvents LINE通知測試表_tsm As ToolStripMenuItem
    Friend WithEvents LINE權限一覽表_tsm As ToolStripMenuItem
    Friend WithEvents 系統使用說明_tsm As ToolStripMenuItem
    Friend WithEvents 保固未簽回_dgv As DataGridView
    Friend WithEvents 合約未簽回_dgv As DataGridView
    Friend WithEvents 報價未簽回_dgv As DataGridView
    Friend WithEvents 報價未完成_dgv As DataGridView
    Friend WithEvents 驗收未簽回_dgv As DataGridView
    Friend WithEvents 工程材料表_tsm As ToolStripMenuItem
    Friend WithEvents 工程材料表_p As Panel
    Friend WithEvents 工程材料表_lb As Label
    Friend WithEvents 工程材料表_pb As PictureBox
    Friend WithEvents 系統使用說明_p As Panel
    Friend WithEvents 系統使用說明_lb As Label
    Friend WithEvents 系統使用說明_pb As PictureBox
    ''' <summary>
    ''' The only Button declared here. A Handles clause can bind its Click event in the same way.
    ''' </summary>
    Friend WithEvents Calculator_bt As Button

    ''' <summary>
    ''' ReadOnly means only this declaration or a constructor of this class can assign the DataSet
    ''' reference. The tables and rows inside it can still change.
    ''' </summary>
    Private ReadOnly ds4 As DataSet
    ''' <summary>
    ''' For a ReadOnly array, the reference is fixed after construction, but the elements can still
    ''' be reassigned.
    ''' </summary>
    Private ReadOnly 對話框() As String
    ''' <summary>
    ''' Dim at class level makes this field Private. Like any String field without an initializer,
    ''' it starts as Nothing.
    ''' </summary>
    Dim sysnud As String

    ''' <summary>
    ''' Starts False until it is assigned.
    ''' </summary>
    Private 系統關閉 As Boolean

    ''' <summary>
    ''' An Integer field that starts at 0.
    ''' </summary>
    Private m_ChildFormNumber As Integer
    ''' <summary>
    ''' OldX and OldY are 64-bit Long fields that start at 0, and drag starts False, since none of
    ''' them has an initializer.
    ''' </summary>
    Private OldX As Long
    Private OldY As Long
    Private drag As Boolean

End Class
