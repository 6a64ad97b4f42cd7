<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 系統權限預設表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class attach to these
    ''' controls. Assigning a new instance to one of these fields moves its handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 清單1_dgv As DataGridView
    ''' <summary>
    ''' These three are separate CheckBoxes, and the control does not keep them mutually exclusive.
    ''' Any one-at-a-time rule for row spacing has to be enforced by handler code.
    ''' </summary>
    Friend WithEvents 大間距1_ch As CheckBox
    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents 系統權限 As TabControl
    Friend WithEvents TabPage1 As TabPage
    ''' <summary>
    ''' Neither the declaration order nor the checkbox numbers show which tab page holds a control.
    ''' The parent is decided where each control is added to a Controls collection.
    ''' </summary>
    Friend WithEvents CheckBox73 As CheckBox
    Friend WithEvents CheckBox72 As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents CheckBox89 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox87 As CheckBox
    Friend WithEvents CheckBox84 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox122 As CheckBox
    Friend WithEvents CheckBox121 As CheckBox
    Friend WithEvents CheckBox120 As CheckBox
    Friend WithEvents CheckBox119 As CheckBox
    Friend WithEvents CheckBox118 As CheckBox
    Friend WithEvents CheckBox117 As CheckBox
    Friend WithEvents CheckBox116 As CheckBox
    Friend WithEvents CheckBox115 As CheckBox
    Friend WithEvents CheckBox114 As CheckBox
    Friend WithEvents CheckBox103 As CheckBox
    Friend WithEvents CheckBox102 As CheckBox
    Friend WithEvents CheckBox101 As CheckBox
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents CheckBox99 As CheckBox
    Friend WithEvents CheckBox98 As CheckBox
    Friend WithEvents CheckBox128 As CheckBox
    Friend WithEvents CheckBox127 As CheckBox
    Friend WithEvents CheckBox126 As CheckBox
    Friend WithEvents CheckBox125 As CheckBox
    Friend WithEvents CheckBox124 As CheckBox
    Friend WithEvents CheckBox123 As CheckBox
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents CheckBox107 As CheckBox
    Friend WithEvents CheckBox113 As CheckBox
    Friend WithEvents CheckBox112 As CheckBox
    Friend WithEvents CheckBox111 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox

    ''' <summary>
    ''' Both names take the ReadOnly modifier and the DataSet type, so each can be assigned only
    ''' here or in a constructor of this class. With no initializer they stay Nothing until a
    ''' constructor sets them.
    ''' </summary>
    Private ReadOnly ds, ds1 As DataSet
    ''' <summary>
    ''' Class-level Dim fields are Private, and these start as Nothing until they are assigned.
    ''' </summary>
    Dim HH As String
    Dim 職稱 As String
End Class
