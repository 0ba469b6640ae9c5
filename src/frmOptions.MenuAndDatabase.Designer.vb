Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPassword2New2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnSetNewPassword2 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents tlpMenu As TableLayoutPanel
    Friend WithEvents btnDatabase As Button
    Friend WithEvents btnSecurity As Button
    Friend WithEvents btnRG900RFID As Button
    Friend WithEvents btnShifts As Button
    Friend WithEvents btnTagData As Button
    Friend WithEvents btnGeneral As Button
    Friend WithEvents txtMfrCode As TextBox
    Friend WithEvents cbEnableVerboseLogging As CheckBox
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents txtAndonTimeOut As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents grpCabinetTrack As GroupBox
    Friend WithEvents txtCabTrkServer As TextBox
    Friend WithEvents chkCabTrkIntegratedSecurity As CheckBox
    Friend WithEvents lblCabinetTrackPassword As Label
    Friend WithEvents lblCabineTrackUserID As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnTestCabineTRACKConnection As Button
    Friend WithEvents txtCabTrkPassword As TextBox
    Friend WithEvents txtCabTrkUserID As TextBox
    Friend WithEvents txtCabTrkCatalog As TextBox
    Friend WithEvents gbSnapShot As GroupBox
    Friend WithEvents btnSQLTest As Button
    Friend WithEvents txtSnapShtPassword As TextBox
    Friend WithEvents txtSnapShtUserID As TextBox
    Friend WithEvents txtSnapShtCatalog As TextBox
    Friend WithEvents txtSnapShtServer As TextBox
    Friend WithEvents chkSnapShtIntegratedSecurity As CheckBox
    Friend WithEvents lblSnapShtPassword As Label
    Friend WithEvents lblSnapShtUserID As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cboPlant As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblCurVersion As Label
End Class
