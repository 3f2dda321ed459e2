<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Timer5 As Timer
    Friend WithEvents Panel5 As Panel
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label43 As Label
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents Label36 As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TRADING_SYMBOL As DataGridViewTextBoxColumn
    Friend WithEvents CMP As DataGridViewTextBoxColumn
    Friend WithEvents TOKEN As DataGridViewTextBoxColumn
    Friend WithEvents SIGNAL As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY As DataGridViewTextBoxColumn
    Friend WithEvents TARGET As DataGridViewTextBoxColumn
    Friend WithEvents SL As DataGridViewTextBoxColumn
    Friend WithEvents DELET As DataGridViewButtonColumn
    Friend WithEvents CLOSETRADE As DataGridViewButtonColumn
    Friend WithEvents TYPE As DataGridViewComboBoxColumn
    Friend WithEvents TRADELOCK As DataGridViewTextBoxColumn
    Friend WithEvents EXCH As DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents TRADEPRICE As DataGridViewTextBoxColumn
    Friend WithEvents OID As DataGridViewTextBoxColumn
    Friend WithEvents BUY As DataGridViewButtonColumn
    Friend WithEvents SELL As DataGridViewButtonColumn
    Friend WithEvents MT4_SYMBOL As DataGridViewComboBoxColumn
    Friend WithEvents UnPNL As DataGridViewTextBoxColumn
    Friend WithEvents MtoM As DataGridViewTextBoxColumn
    Friend WithEvents DELETE As DataGridViewButtonColumn
    Friend WithEvents MaxProfit As DataGridViewTextBoxColumn
    Friend WithEvents MaxLoss As DataGridViewTextBoxColumn
    Friend WithEvents StopTrade As DataGridViewTextBoxColumn
    Friend WithEvents TradeStatus As DataGridViewTextBoxColumn
    Friend WithEvents TSLOFF As DataGridViewComboBoxColumn
    Friend WithEvents TSL As DataGridViewTextBoxColumn
    Friend WithEvents ScalpBuyValue As DataGridViewTextBoxColumn
    Friend WithEvents ScalpSellValue As DataGridViewTextBoxColumn
    Friend WithEvents NOTRADES As DataGridViewTextBoxColumn
    Friend WithEvents NTRADE As DataGridViewTextBoxColumn
    Friend WithEvents TSLCAL31 As DataGridViewTextBoxColumn
    Friend WithEvents Side As DataGridViewComboBoxColumn
    Friend WithEvents RenkoBOx As DataGridViewTextBoxColumn
    Friend WithEvents RenkoH As DataGridViewTextBoxColumn
    Friend WithEvents RenkoL As DataGridViewTextBoxColumn
    Friend WithEvents RenkoCK As DataGridViewTextBoxColumn
    Friend WithEvents TRADECK37 As DataGridViewTextBoxColumn
    Friend WithEvents AUTOOPTION As DataGridViewComboBoxColumn
    Friend WithEvents BracketOrderTSL As DataGridViewTextBoxColumn
    Friend WithEvents Button11 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Timer4 As Timer
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents SaveFileDialog2 As SaveFileDialog
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents RichTextBox4 As RichTextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox11 As ComboBox
    Friend WithEvents SaveFileDialog3 As SaveFileDialog
    Friend WithEvents Label44 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Button28 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Button23 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Button19 As Button
    Friend WithEvents Timer8 As Timer
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents Timer9 As Timer
    Friend WithEvents Timer10 As Timer
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer11 As Timer
    Friend WithEvents Timer7 As Timer
    Friend WithEvents Label45 As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button16 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Timer6 As Timer
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Timer3 As Timer
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents Label33 As Label
End Class
