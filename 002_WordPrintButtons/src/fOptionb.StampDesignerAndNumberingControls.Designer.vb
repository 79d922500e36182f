Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    Friend WithEvents lb_buttonsst As DalleRa.QualaRio.ListBoxes.Listbox
    Friend WithEvents cbo_aufgabenst As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents cbo_stampposition As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents gb_stamppos As System.Windows.Forms.GroupBox
    Friend WithEvents txt_stampy As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_stampx As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stamppreviewfont As System.Windows.Forms.Label
    Friend WithEvents lbl_stamppreviewcolor As System.Windows.Forms.Label
    Friend WithEvents btn_stampfontchoose As System.Windows.Forms.Button
    Friend WithEvents btn_stampcolorchoose As System.Windows.Forms.Button
    Friend WithEvents btn_stampstampcolorchoose As System.Windows.Forms.Button
    Friend WithEvents pic_stamppreview As System.Windows.Forms.PictureBox
    Friend WithEvents txt_stamptext As DalleRa.QualaRio.TextBoxes.TextBox
    Friend WithEvents cbo_stampsize As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents cbo_stampstyle As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbo_stamppage As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents lbl_stempeleinfopt As System.Windows.Forms.Label
    Friend WithEvents lbl_stempeldesview As System.Windows.Forms.Label
    Friend WithEvents pnl_stampdesigner As System.Windows.Forms.Panel
    Friend WithEvents trb_stampangel As System.Windows.Forms.TrackBar
    Friend WithEvents btn_passwordprot As System.Windows.Forms.Button
    Friend WithEvents cbo_printoptions As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents lbl_propt As System.Windows.Forms.Label
    Friend WithEvents btnfirstpagestray As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbo_scalepagesize As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents cb_falzm As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents Pnl_NummernA As System.Windows.Forms.Panel
    Friend WithEvents lbl_nrformat As System.Windows.Forms.Label
    Friend WithEvents lbl_numtyp As System.Windows.Forms.Label
    Friend WithEvents cbo_Nroptions As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents cbo_NrFormate As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents lbl_nrconnect As System.Windows.Forms.Label
    Friend WithEvents cbo_Nrconnection As DalleRa.QualaRio.ComboBoxes.Combobox
    Friend WithEvents Txt_NrFormat As DalleRa.QualaRio.TextBoxes.TextBox
    Friend WithEvents btn_creatnummernkreis As System.Windows.Forms.Button
    Friend WithEvents lbl_previewnummernkreis As System.Windows.Forms.Label
End Class
