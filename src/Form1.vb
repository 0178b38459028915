' Declares the fields of the application's main window: a few String and Integer state values,
' then the panels, buttons, labels, picture boxes, check boxes, combo boxes, text box, file
' dialog, timer and background worker that make up its interface. None of these fields has an
' initializer, so each starts as Nothing (controls and Strings) or 0 (Integers) until something
' assigns it. Every control field is declared WithEvents, so handlers in the class can bind to it
' through Handles clauses.
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.Odbc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes these Private to the form. With no initializer, the Strings start
    ''' as Nothing and the Integers as 0, so any code that reads them before assigning them must
    ''' cope with those values.
    ''' </summary>
    Dim currentdirectory As String
    Dim newfile As String

    Dim Xpos As Integer
    Dim Ypos As Integer
    Dim FormHide As String
    Dim unlockTag As Integer

    Dim keysfind As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' From here to the end, every control field is WithEvents. If a new instance is assigned to
    ''' one of these fields, handlers declared with Handles are detached from the old control and
    ''' attached to the new one, so the event wiring follows the field.
    ''' </summary>
    Friend WithEvents TopPanel As Panel
    Friend WithEvents WebPanel As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LedgerBut As Button
    Friend WithEvents OrdersBut As Button
    Friend WithEvents StockBut As Button
    Friend WithEvents InvoiceBut As Button
    Friend WithEvents PhoneBut As Button
    Friend WithEvents DiaryBut As Button
    Friend WithEvents WebBut As Button
    Friend WithEvents ProgramBut As Button
    Friend WithEvents CalulatorBut As Button
    Friend WithEvents DocumentsBut As Button
    Friend WithEvents Creditors As Button
    Friend WithEvents POSaleBut As Button
    Friend WithEvents BackPanel As Panel
    Friend WithEvents ProgramPanel As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents HelpBox As Label
    Friend WithEvents UpdatesBut As Button
    Friend WithEvents EmailBWBut As Button
    Friend WithEvents BWNewsBut As Button
    Friend WithEvents BWHomeBut As Button
    Friend WithEvents UnlockBut As Button
    Friend WithEvents Backup As Button
    Friend WithEvents DesignerBut As Button
    Friend WithEvents UninstallBut As Button
    Friend WithEvents LoadOldVersionDataBut As Button
    Friend WithEvents MainBut As Button
    Friend WithEvents UtilityBut As Button
    Friend WithEvents UtilityPanel As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents MainPanel As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents VersionLabel As Label
    Friend WithEvents Spare2Label As Label
    Friend WithEvents Spare1Label As Label
    Friend WithEvents EmailLabel As Label
    Friend WithEvents ABNLabel As Label
    Friend WithEvents PhoneLabel As Label
    Friend WithEvents CityPostLabel As Label
    Friend WithEvents AddressLabel As Label
    Friend WithEvents NameLabel As Label
    Friend WithEvents BizPic As PictureBox
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents HelpBut As Button
    Friend WithEvents texitbut As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents ToolbarChange As CheckBox
    Friend WithEvents ToolbarCheck As CheckBox
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file choice, so FileName
    ''' should be read only after that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents verLabel As Label
    Friend WithEvents SendPanel As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents computerBox As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents maxallCk As CheckBox
    Friend WithEvents BuzCombo As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents addCompanyBut As Button
    Friend WithEvents pathlabel As Label
    Friend WithEvents swapBut As Button
    Friend WithEvents ooffBut As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents wagesBut As Button
    Friend WithEvents emailbut As Button
    Friend WithEvents mailMemoBut As Button
    Friend WithEvents mainTimer As Timer
    Friend WithEvents UserChangeBut As Button
    Friend WithEvents salesCombo As ComboBox
    Friend WithEvents Label26 As Label
    ''' <summary>
    ''' Its DoWork handler runs on a thread-pool thread and must not touch the form's controls
    ''' directly. ProgressChanged and RunWorkerCompleted are raised on the thread that called
    ''' RunWorkerAsync, which is the form's thread when the work is started from the UI.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LoginBut As Button

End Class
