Imports System.Drawing
Imports System.Management
Imports Microsoft.Win32

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form
#Region "Fields"
    'Designerとシェアされた変数
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control below is declared Friend WithEvents, so any code in the same assembly can
    ''' reach it, and assigning a new instance to the field moves any Handles-clause event handlers
    ''' onto that instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckModule3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Menu13 As System.Windows.Forms.Button
    Friend WithEvents LabelMenu13 As System.Windows.Forms.Label
    Friend WithEvents Button56 As System.Windows.Forms.Button
    ''' <summary>
    ''' Because it is declared WithEvents, its Click event can be handled through a Handles clause
    ''' just like the buttons' Click events.
    ''' </summary>
    Friend WithEvents MenuItemPurchase As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A TabPage appears only when it is added to a TabControl's TabPages collection; the field
    ''' itself just holds the reference.
    ''' </summary>
    Friend WithEvents TabPagePurchase As System.Windows.Forms.TabPage
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents InfoProtectState As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents InfoProtectDate As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents InfoProtectDay As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents InfoProtectKey As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents InfoTuneState As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents InfoTuneDate As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents InfoTuneDay As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents InfoMAC As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Navi02 As System.Windows.Forms.Button
    Friend WithEvents MenuItemProtect As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Keeping grid columns as fields lets code refer to a column object directly instead of
    ''' looking it up by index or name, and that reference stays valid if the columns are reordered.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column8 and Column9 are text-box columns like the ones above; their cell values come back
    ''' typed as Object, so code that reads them must convert them.
    ''' </summary>
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents restDay2 As System.Windows.Forms.Label
    Friend WithEvents LabelParent As System.Windows.Forms.Label
    Friend WithEvents Buttonclose As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, CheckWinVersion is a ComboBox, not a CheckBox, so its state is read
    ''' through SelectedIndex or SelectedItem, never through a Checked property.
    ''' </summary>
    Friend WithEvents CheckWinVersion As System.Windows.Forms.ComboBox
    Friend WithEvents DiskCheck As System.Windows.Forms.Button
    ''' <summary>
    ''' DiskList is also a ComboBox; while no entry is chosen, SelectedItem is Nothing and
    ''' SelectedIndex is -1, so code that reads it should check for that first.
    ''' </summary>
    Friend WithEvents DiskList As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label

    'Private変数
    Private softwareRatings() As String
    ''' <summary>
    ''' Typed As Object, so every member call on it is late-bound and only compiles with Option
    ''' Strict Off. A misspelt member, or a call while it still holds Nothing, fails at run time
    ''' rather than at build time. It holds Nothing until something is assigned.
    ''' </summary>
    Private list As Object
    ''' <summary>
    ''' IsDragging is a Boolean, so it starts as False until code sets it.
    ''' </summary>
    Private IsDragging As Boolean
    ''' <summary>
    ''' DiffPoint is a System.Drawing.Point structure, so it can never be Nothing; until it is
    ''' assigned it is (0, 0), the same value as Point.Empty.
    ''' </summary>
    Private DiffPoint As Point

    'Publicな変数
    Public protection
#End Region
End Class
