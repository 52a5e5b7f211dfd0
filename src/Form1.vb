' Declares the main window's shared state and its controls: Win32 imports for pausing the thread
' and freezing window drawing, public fields that carry money, bond, graph and file-save values
' between methods of Form1, and the Windows Forms controls the window is built from. Because Form1
' is a partial class, every member here is visible to the rest of the class, and the Public ones
' to any code holding the form. Every field starts at its type's default until some method assigns
' it, so readers must allow for 0, False or Nothing. With Option Explicit On, a misspelled field
' name fails to compile instead of silently creating a new variable.
Option Explicit On 

Imports System
Imports System.IO
Imports System.Security
Imports System.Data.OleDb
Imports System.Math


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Win32 Sleep blocks the calling thread for the given milliseconds. Called on the UI thread,
    ''' the window neither repaints nor responds to input meanwhile, so 2000 freezes it for two
    ''' seconds. The Integer maps to the unsigned DWORD, so -1 arrives as INFINITE and the call
    ''' never returns. A Declare with no access modifier is Public, so any code holding a Form1
    ''' reference can call it.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' LockWindowUpdate with a window handle stops that window from drawing until it is called
    ''' again with IntPtr.Zero, so batched control updates do not flicker. Only one window can be
    ''' locked at a time: a second lock fails and returns 0, while success returns nonzero. A lock
    ''' that is never released leaves the window unpainted, so each lock needs a matching unlock,
    ''' including on error paths.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As IntPtr) As Integer


    ''' <summary>
    ''' As a form-level Integer it starts at 0 and is shared by every method that reads it, so a
    ''' change made by one method is seen by all later readers until it is reset.
    ''' </summary>
    Public TextChecker As Integer                       'main indexing value

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container


    ''' <summary>
    ''' Starts at 0 and, unlike a local counter, keeps its value between calls, so a fresh count
    ''' must reset it first or totals carry over from the previous run.
    ''' </summary>
    Public TokenTotal As Integer                        'total number of tokens
    Public TextLine As String
    ''' <summary>
    ''' A Double stores binary fractions, so prices such as 0.1 are held approximately, and
    ''' comparing two computed prices with = can fail where a small tolerance would not.
    ''' </summary>
    Public Cprice As Double
    Public go As Boolean
    Public TestNum As Integer                           'test case number
    ''' <summary>
    ''' Being an Integer, this holds whole amounts only. A fractional amount is converted with VB's
    ''' round-half-to-even rule, so 2.5 becomes 2 and 3.5 becomes 4, and a value beyond about 2.1
    ''' billion raises OverflowException.
    ''' </summary>
    Public FundNum As Integer                           'amount of money currenly available
    Public Xnum As Integer                              'holds the value of x-axis variable for graphics
    Public Ynum As Integer                              'holds the value of y-axis variable for graphics
    Public Znum As Integer                              'holds the value of z-axis variable for graphics
    Public par As Double                                'holds the par value for a bond
    ''' <summary>
    ''' A Date is a value type, so before assignment it holds the type's minimum value rather than
    ''' Nothing, and stepping it backward from there throws ArgumentOutOfRangeException.
    ''' </summary>
    Public dar As Date                                  'holds the current date in course of calculations
    Public c As tests                                   'data array for test case searchs 
    Public ErrorY As Boolean                            'sets if there is an error with variable name selection
    ''' <summary>
    ''' Starts False, together with LastFileName and LastSaveType, which are Nothing until assigned,
    ''' so code that reuses the last save target must check for Nothing before using the name.
    ''' </summary>
    Public FileIsSavedAs As Boolean                     'saves if the file has already been saved or not
    Public LastFileName As String                       'holds last file name that was saved to 
    Public LastSaveType As String                       'Determines the type of saved file
    ''' <summary>
    ''' Starts False like every Boolean field here, so any reader that runs before a method sets it
    ''' sees the changes as not complete.
    ''' </summary>
    Public SymbolChangesComplete As Boolean
    ''' <summary>
    ''' Declared without New, so it is Nothing until a method creates the Collection, and Add or
    ''' Count before then throws NullReferenceException. A VB Collection is indexed from 1, not 0,
    ''' and adding a key that is already present raises ArgumentException.
    ''' </summary>
    Public Sectors As Collection

    ''' <summary>
    ''' Color is a structure, so each of these eight fields holds Color.Empty until assigned rather
    ''' than Nothing, and IsEmpty tells an unset colour from a chosen one.
    ''' </summary>
    Public TradeLogColor1 As Color
    Public TradeLogColor1b As Color
    Public TradeLogColor2 As Color
    Public TradeLogColor2b As Color
    Public TradeLogColor3 As Color
    Public TradeLogColor4 As Color
    Public TradeLogColor5 As Color
    Public TradeLogColor6 As Color

    ''' <summary>
    ''' WithEvents lets methods handle this control's events through Handles clauses. Assigning a
    ''' new object to the field moves those handlers from the old object to the new one, so the
    ''' field must keep pointing at the control actually on the form. Public controls are reachable
    ''' from other assemblies, while the Friend ones stay inside this one.
    ''' </summary>
    Public WithEvents RadioN As System.Windows.Forms.RadioButton
    Public WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents Label84 As System.Windows.Forms.Label

    Friend WithEvents Label83 As System.Windows.Forms.Label

    Friend WithEvents Label82 As System.Windows.Forms.Label

    Friend WithEvents Label81 As System.Windows.Forms.Label

    Friend WithEvents Label80 As System.Windows.Forms.Label

    Friend WithEvents Label79 As System.Windows.Forms.Label

    Friend WithEvents Label78 As System.Windows.Forms.Label

    Friend WithEvents Label77 As System.Windows.Forms.Label

    Friend WithEvents Label76 As System.Windows.Forms.Label

    Friend WithEvents Label75 As System.Windows.Forms.Label

    Friend WithEvents Label74 As System.Windows.Forms.Label

    Friend WithEvents Label73 As System.Windows.Forms.Label

    Public WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons with AutoCheck on clear each other only when they share a parent container, so
    ''' the lettered buttons form separate exclusive groups, one for each container that holds them.
    ''' </summary>
    Public WithEvents RadioA As System.Windows.Forms.RadioButton

    Friend WithEvents Label72 As System.Windows.Forms.Label

    Friend WithEvents Label70 As System.Windows.Forms.Label

    Friend WithEvents Label69 As System.Windows.Forms.Label

    Friend WithEvents Label68 As System.Windows.Forms.Label

    Friend WithEvents Label67 As System.Windows.Forms.Label

    Friend WithEvents Label66 As System.Windows.Forms.Label

    Friend WithEvents Label64 As System.Windows.Forms.Label

    Friend WithEvents Label63 As System.Windows.Forms.Label

    Friend WithEvents Label61 As System.Windows.Forms.Label

    Friend WithEvents Label60 As System.Windows.Forms.Label

    Public WithEvents CheckOnlineDB As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents RadioB As System.Windows.Forms.RadioButton

    Friend WithEvents Label57 As System.Windows.Forms.Label

    Friend WithEvents Label55 As System.Windows.Forms.Label

    Friend WithEvents Label54 As System.Windows.Forms.Label

    Friend WithEvents Label53 As System.Windows.Forms.Label

    Friend WithEvents Label52 As System.Windows.Forms.Label

    Friend WithEvents Label51 As System.Windows.Forms.Label

    Friend WithEvents Label50 As System.Windows.Forms.Label

    Friend WithEvents Label49 As System.Windows.Forms.Label

    Friend WithEvents Label48 As System.Windows.Forms.Label

    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents RadioC As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label

    Friend WithEvents Label44 As System.Windows.Forms.Label

    Friend WithEvents Label43 As System.Windows.Forms.Label

    Friend WithEvents Label42 As System.Windows.Forms.Label

    Friend WithEvents Label41 As System.Windows.Forms.Label

    Friend WithEvents Label40 As System.Windows.Forms.Label

    Friend WithEvents Label39 As System.Windows.Forms.Label

    Friend WithEvents Label38 As System.Windows.Forms.Label

    ''' <summary>
    ''' Panel1 and Panel2 are StatusBarPanel objects inside Status, not Panel controls like Panel3
    ''' to Panel8. They appear only when the status bar's ShowPanels is True, and their text is set
    ''' through each panel's Text, not the bar's.
    ''' </summary>
    Public WithEvents Panel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents RadioD As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label

    Friend WithEvents Label30 As System.Windows.Forms.Label

    Friend WithEvents Label29 As System.Windows.Forms.Label

    Friend WithEvents Label28 As System.Windows.Forms.Label

    Friend WithEvents Label27 As System.Windows.Forms.Label

    Friend WithEvents SymbolText As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label

    Friend WithEvents Label24 As System.Windows.Forms.Label

    Friend WithEvents Label22 As System.Windows.Forms.Label

    Friend WithEvents Label21 As System.Windows.Forms.Label

    Public WithEvents RadioF As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents ClearList2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents TC As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A TabPage shows its controls only while it is selected in its TabControl, but controls on
    ''' unselected pages still exist and keep their values.
    ''' </summary>
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Public WithEvents RadioS As System.Windows.Forms.RadioButton
    Public WithEvents OptionMenu As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. A MenuItem responds through
    ''' its Click event, and one with child items acts as a submenu.
    ''' </summary>
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents Panel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Status As System.Windows.Forms.StatusBar
    Public WithEvents ClearList As System.Windows.Forms.Button
    Public WithEvents MenuItem14 As System.Windows.Forms.MenuItem

    Friend WithEvents Label132 As System.Windows.Forms.Label
    Public WithEvents Button6 As System.Windows.Forms.Button
    Public WithEvents TestWiz2 As System.Windows.Forms.Button
    Public WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Public WithEvents RadioR As System.Windows.Forms.RadioButton
    Public WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem5 As System.Windows.Forms.MenuItem

    Friend WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView shows ColumnHeader columns such as ActiveSymbolColumn only in Details view. Each
    ''' row is a ListViewItem whose first column is its Text and whose later columns are its
    ''' SubItems.
    ''' </summary>
    Public WithEvents ActiveSymbolListView As System.Windows.Forms.ListView

    Friend WithEvents Label131 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox's Text is always a String, so numeric settings such as the spread, trade fee and
    ''' chunk size must be converted, and Integer.Parse, for example, throws FormatException on text
    ''' like abc.
    ''' </summary>
    Public WithEvents SpreadTB As System.Windows.Forms.TextBox
    Public WithEvents TradeFeeTB As System.Windows.Forms.TextBox

    Friend WithEvents Label130 As System.Windows.Forms.Label
    Public WithEvents Label129 As System.Windows.Forms.Label

    Public WithEvents ASLCheck As System.Windows.Forms.CheckBox
    Public WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Public WithEvents Button11 As System.Windows.Forms.Button
    Public WithEvents RadioQ As System.Windows.Forms.RadioButton

    Public WithEvents Button10 As System.Windows.Forms.Button
    Public WithEvents Button7 As System.Windows.Forms.Button
    Public WithEvents Label128 As System.Windows.Forms.Label
    Public WithEvents ActiveSymbolColumn As System.Windows.Forms.ColumnHeader

    Friend WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents CheckLocalDB As System.Windows.Forms.Button
    Public WithEvents LocalTB As System.Windows.Forms.TextBox
    Public WithEvents OnlineTB As System.Windows.Forms.TextBox

    Friend WithEvents Label101 As System.Windows.Forms.Label
    Public WithEvents DSymbol As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Public WithEvents UpdateQuotes As System.Windows.Forms.Button
    Public WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents RadioP As System.Windows.Forms.RadioButton
    Public WithEvents Label86 As System.Windows.Forms.Label
    Public WithEvents Label127 As System.Windows.Forms.Label
    Public WithEvents CompleteSymbolColumn As System.Windows.Forms.ColumnHeader
    Public WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Public WithEvents RadioO As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Public WithEvents CompleteSymbolList As System.Windows.Forms.ListView
    Public WithEvents Label87 As System.Windows.Forms.Label
    Public WithEvents NetWorth As System.Windows.Forms.ColumnHeader
    Public WithEvents Cash As System.Windows.Forms.ColumnHeader
    Public WithEvents CH0 As System.Windows.Forms.ColumnHeader
    Public WithEvents DefaultSymbolButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A file dialog's FileName holds a usable path only after ShowDialog returns DialogResult.OK.
    ''' On Cancel it keeps whatever it held before.
    ''' </summary>
    Public WithEvents ASLOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public WithEvents ASLSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Public WithEvents Button9 As System.Windows.Forms.Button
    Public WithEvents Button8 As System.Windows.Forms.Button
    Public WithEvents Label88 As System.Windows.Forms.Label
    Public WithEvents LoadAnalysisButton As System.Windows.Forms.Button
    Public WithEvents RadioK As System.Windows.Forms.RadioButton
    Public WithEvents SendLeft As System.Windows.Forms.Button
    Public WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Public WithEvents StatMid As System.Windows.Forms.Button
    Public WithEvents StatRight As System.Windows.Forms.Button
    Public WithEvents Label89 As System.Windows.Forms.Label
    Public WithEvents StatLeft As System.Windows.Forms.Button
    Public WithEvents Label120 As System.Windows.Forms.Label
    Public WithEvents Label119 As System.Windows.Forms.Label
    Public WithEvents Label118 As System.Windows.Forms.Label
    Public WithEvents Label90 As System.Windows.Forms.Label
    Public WithEvents ChunkSizeTB As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike the radio buttons, these five check boxes are independent, so any combination can be
    ''' checked at once.
    ''' </summary>
    Public WithEvents MoneyCheck5 As System.Windows.Forms.CheckBox
    Public WithEvents MoneyCheck4 As System.Windows.Forms.CheckBox
    Public WithEvents SendRight As System.Windows.Forms.Button
    Public WithEvents RadioJ As System.Windows.Forms.RadioButton
    Public WithEvents Panel4GoBack As System.Windows.Forms.Button
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Public WithEvents MoneyCheck3 As System.Windows.Forms.CheckBox
    Public WithEvents MoneyCheck2 As System.Windows.Forms.CheckBox
    Public WithEvents MoneyCheck1 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents XL As System.Windows.Forms.Label
    Public WithEvents XCB As System.Windows.Forms.ComboBox
    Public WithEvents XYL As System.Windows.Forms.Label
    Public WithEvents Label91 As System.Windows.Forms.Label
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents ZCB As System.Windows.Forms.ComboBox
    Public WithEvents RadioI As System.Windows.Forms.RadioButton
    Public WithEvents XL2 As System.Windows.Forms.Label
    Public WithEvents Label95 As System.Windows.Forms.Label
    Public WithEvents Label112 As System.Windows.Forms.Label
    Public WithEvents YCB As System.Windows.Forms.ComboBox
    Public WithEvents Label110 As System.Windows.Forms.Label
    Public WithEvents Label109 As System.Windows.Forms.Label
    Public WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents MCB2 As System.Windows.Forms.ComboBox
    Public WithEvents YCB2 As System.Windows.Forms.ComboBox
    Public WithEvents Label113 As System.Windows.Forms.Label
    Public WithEvents Label92 As System.Windows.Forms.Label
    Public WithEvents DCB2 As System.Windows.Forms.ComboBox
    Public WithEvents RadioH As System.Windows.Forms.RadioButton
    Public WithEvents Label94 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents YCB1 As System.Windows.Forms.ComboBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents MCB1 As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents DCB1 As System.Windows.Forms.ComboBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside Form1 the bare name Type resolves to this ColumnHeader, not System.Type, so a
    ''' variable meant to hold a reflection type must be written as System.Type here.
    ''' </summary>
    Public WithEvents Type As System.Windows.Forms.ColumnHeader
    Public WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Public WithEvents Label93 As System.Windows.Forms.Label
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents RadioG As System.Windows.Forms.RadioButton
    Public WithEvents Label114 As System.Windows.Forms.Label
    Public WithEvents SingleCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ColorDialog.Color gives the chosen colour after ShowDialog returns OK, but keeps its earlier
    ''' value on Cancel, so a caller copying it into a field should check the result first.
    ''' </summary>
    Public WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents SymbolL As System.Windows.Forms.Label
    Public WithEvents SCB2 As System.Windows.Forms.ComboBox
    Public WithEvents SingleGroup As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field shares its name with the dialog class, so within Form1 the bare name
    ''' OpenFileDialog means this field. Creating a new dialog needs the qualified type name, and
    ''' the same holds for SaveFileDialog.
    ''' </summary>
    Public WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents RadioX As System.Windows.Forms.RadioButton
    Public WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label117 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Setting Value outside Minimum to Maximum throws ArgumentOutOfRangeException. With the
    ''' default range of 0 to 100, a value of 101 fails rather than being clamped.
    ''' </summary>
    Public WithEvents Progress As System.Windows.Forms.ProgressBar
    Public WithEvents CH6 As System.Windows.Forms.ColumnHeader
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents CH5 As System.Windows.Forms.ColumnHeader
    Public WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Public WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Public WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Public WithEvents RadioW As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A HelpProvider attaches help text to controls through SetHelpString and shows it when the
    ''' user presses F1 on a control that has some.
    ''' </summary>
    Friend WithEvents Help1 As System.Windows.Forms.HelpProvider
    Public WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents LV As System.Windows.Forms.ListView
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Public WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Public WithEvents Label115 As System.Windows.Forms.Label
    Public WithEvents RadioV As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when nothing is selected, and SelectedItem is then Nothing,
    ''' so readers must handle the unselected case.
    ''' </summary>
    Public WithEvents SectorBox As System.Windows.Forms.ComboBox
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents C1 As AxMSChart20Lib.AxMSChart
    Public WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MoveAllSectors As System.Windows.Forms.Button
    Public WithEvents LoadStock2 As System.Windows.Forms.Button
    Public WithEvents RadioU As System.Windows.Forms.RadioButton
    Public WithEvents ResetDate As System.Windows.Forms.Button
    Public WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Public WithEvents RadioT As System.Windows.Forms.RadioButton
    Public WithEvents RadioE As System.Windows.Forms.RadioButton
    Public WithEvents RadioZ As System.Windows.Forms.RadioButton
    Public WithEvents RadioY As System.Windows.Forms.RadioButton
    Public WithEvents Label85 As System.Windows.Forms.Label
    Public WithEvents RadioM As System.Windows.Forms.RadioButton
    Public WithEvents RadioL As System.Windows.Forms.RadioButton
    Public WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Public WithEvents Label103 As System.Windows.Forms.Label
    Public WithEvents Label96 As System.Windows.Forms.Label
    Public WithEvents Label97 As System.Windows.Forms.Label
    Public WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label102 As System.Windows.Forms.Label
    Public WithEvents Label105 As System.Windows.Forms.Label
    Public WithEvents Label106 As System.Windows.Forms.Label
    Public WithEvents Label107 As System.Windows.Forms.Label
    Public WithEvents TabPage0 As System.Windows.Forms.TabPage


#End Region

End Class
