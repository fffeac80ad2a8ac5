Namespace SPT_1770
Partial Class Induk
    Inherits System.Windows.Forms.Form

    Friend WithEvents I66 As System.Windows.Forms.RadioButton
    Friend WithEvents I68 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents I70 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents I69 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents I38 As System.Windows.Forms.TextBox
    Friend WithEvents I35 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I37 As System.Windows.Forms.TextBox
    Friend WithEvents I36 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I33 As System.Windows.Forms.RadioButton
    Friend WithEvents I34 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I42 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents I41 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents I39 As System.Windows.Forms.RadioButton
    Friend WithEvents I40 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents I44 As System.Windows.Forms.RadioButton
    Friend WithEvents I43 As System.Windows.Forms.RadioButton
    Friend WithEvents I46 As System.Windows.Forms.RadioButton
    Friend WithEvents I45 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I47 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents I10 As System.Windows.Forms.RadioButton
    Friend WithEvents I9 As System.Windows.Forms.RadioButton
    Friend WithEvents I8 As System.Windows.Forms.RadioButton
    Friend WithEvents I7 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I48 As System.Windows.Forms.RadioButton
    Friend WithEvents I49 As System.Windows.Forms.RadioButton
    Friend WithEvents I50 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents I26 As System.Windows.Forms.TextBox
    Friend WithEvents I24 As System.Windows.Forms.TextBox
    Friend WithEvents I22 As System.Windows.Forms.TextBox
    Friend WithEvents I21 As System.Windows.Forms.RadioButton
    Friend WithEvents I23 As System.Windows.Forms.RadioButton
    Friend WithEvents I25 As System.Windows.Forms.RadioButton
    Friend WithEvents I55 As System.Windows.Forms.CheckBox
    Friend WithEvents I54 As System.Windows.Forms.CheckBox
    Friend WithEvents I53 As System.Windows.Forms.CheckBox

End Class
End Namespace
