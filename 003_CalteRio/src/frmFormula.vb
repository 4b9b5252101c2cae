Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmFormula
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' These fields are WithEvents, so assigning a different control to one detaches any
	''' Handles-bound event handlers from the old instance and attaches them to the new one.
	''' </summary>
	Friend WithEvents lblScalpCondRating As System.Windows.Forms.Label
	''' <summary>
	''' Being a TextBox, it holds the rating as free text; nothing declared here limits it to digits
	''' or a range, so any code that reads it as a number must convert it and handle empty or
	''' non-numeric input.
	''' </summary>
	Friend WithEvents txtScalpCondRating As System.Windows.Forms.TextBox
	''' <summary>
	''' A GroupBox arranges and captions its child controls but adds no selection logic, so
	''' chkNormal's Checked state is set and cleared by the user alone.
	''' </summary>
	Friend WithEvents grpPorosity As System.Windows.Forms.GroupBox
	Friend WithEvents chkNormal As System.Windows.Forms.CheckBox
	''' <summary>
	''' Fine, medium and coarse are CheckBoxes, not RadioButtons, so the GroupBox does not make them
	''' exclusive. Nothing in these declarations stops more than one being checked at once.
	''' </summary>
	Friend WithEvents grpHairTexture As System.Windows.Forms.GroupBox
	Friend WithEvents chkFine As System.Windows.Forms.CheckBox
	Friend WithEvents chkCoarse As System.Windows.Forms.CheckBox
	Friend WithEvents chkMedium As System.Windows.Forms.CheckBox
	''' <summary>
	''' Each color treatment below has its own Checked value, so a record can hold several
	''' treatments at once, and saving or loading them means reading or setting every box
	''' separately.
	''' </summary>
	Friend WithEvents grpColorTreatments As System.Windows.Forms.GroupBox
	Friend WithEvents chkHennaBase As System.Windows.Forms.CheckBox
	Friend WithEvents chkOther As System.Windows.Forms.CheckBox
	Friend WithEvents chkMetallicBase As System.Windows.Forms.CheckBox
	Friend WithEvents chkToned As System.Windows.Forms.CheckBox
	Friend WithEvents chkHightLights As System.Windows.Forms.CheckBox
	Friend WithEvents chkFrosted As System.Windows.Forms.CheckBox
	Friend WithEvents chkPermanent As System.Windows.Forms.CheckBox
	Friend WithEvents chkBleached As System.Windows.Forms.CheckBox
	Friend WithEvents chkSemiPermanent As System.Windows.Forms.CheckBox
	''' <summary>
	''' The perm types are independent CheckBoxes too, so any combination, including none, can be
	''' checked.
	''' </summary>
	Friend WithEvents grpPerms As System.Windows.Forms.GroupBox
	Friend WithEvents chkAcid As System.Windows.Forms.CheckBox
	Friend WithEvents chkExothermic As System.Windows.Forms.CheckBox
	Friend WithEvents chkAlkaline As System.Windows.Forms.CheckBox
	Friend WithEvents lblFormula As System.Windows.Forms.Label
	Friend WithEvents txtFormula As System.Windows.Forms.TextBox
	''' <summary>
	''' chkSupper, chkRegular and chkMild are also independent CheckBoxes; the controls allow all
	''' three to be checked at once, so any single choice between them has to be enforced by event
	''' code.
	''' </summary>
	Friend WithEvents chkSupper As System.Windows.Forms.CheckBox
	Friend WithEvents chkRegular As System.Windows.Forms.CheckBox
	Friend WithEvents chkMild As System.Windows.Forms.CheckBox
	Friend WithEvents lblProduct As System.Windows.Forms.Label
	Friend WithEvents txtProduct As System.Windows.Forms.TextBox
	Friend WithEvents lblColor As System.Windows.Forms.Label
	Friend WithEvents txtColor As System.Windows.Forms.TextBox
	Friend WithEvents lblOzs As System.Windows.Forms.Label
	''' <summary>
	''' The ounce amount arrives as a string; with Option Strict Off, VB converts it implicitly
	''' wherever a number is expected, and that conversion throws at run time on empty or
	''' non-numeric text.
	''' </summary>
	Friend WithEvents txtOZ As System.Windows.Forms.TextBox
	Friend WithEvents lblComs As System.Windows.Forms.Label
	Friend WithEvents txtComments As System.Windows.Forms.TextBox
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	''' <summary>
	''' btnNew and btnNew1 are separate controls, so a handler declared with Handles btnNew runs
	''' only for that button unless btnNew1 is also listed in its Handles clause.
	''' </summary>
	Friend WithEvents btnNew As System.Windows.Forms.Button
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents btnNew1 As System.Windows.Forms.Button
	Friend WithEvents lblNotes As System.Windows.Forms.Label
	Friend WithEvents txtNotes As System.Windows.Forms.TextBox
	Friend WithEvents grpExistingCondition As System.Windows.Forms.GroupBox
	Friend WithEvents chkPostuleAcne As System.Windows.Forms.CheckBox
	Friend WithEvents chkBlackheads As System.Windows.Forms.CheckBox
	Friend WithEvents chkEnlargePores As System.Windows.Forms.CheckBox
	Friend WithEvents chkWhiteheads As System.Windows.Forms.CheckBox
	Friend WithEvents chkFlaking As System.Windows.Forms.CheckBox
	Friend WithEvents chkPeeling As System.Windows.Forms.CheckBox
	Friend WithEvents chkBlemshes As System.Windows.Forms.CheckBox
	Friend WithEvents lblSkinType As System.Windows.Forms.Label
	''' <summary>
	''' The Delete, Save and Exit buttons carry a 1 suffix like btnNew1; each is its own field, and
	''' its Click is wired only where a handler names that exact field.
	''' </summary>
	Friend WithEvents btnDelete1 As System.Windows.Forms.Button
	Friend WithEvents btnSave1 As System.Windows.Forms.Button
	Friend WithEvents btnExit1 As System.Windows.Forms.Button
	''' <summary>
	''' DataGrid is the older Windows Forms grid class, not DataGridView. Its members, such as
	''' CurrentRowIndex and the DataSource/DataMember pairing, differ from DataGridView's.
	''' </summary>
	Friend WithEvents dgrFacial As System.Windows.Forms.DataGrid
    Friend WithEvents lblSkinColor As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Button1 and the numbered labels, text boxes and check boxes below keep default names, so
    ''' code reaching them must use these exact names, and renaming one means updating every Handles
    ''' clause and every reference to it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Neither GroupBox1 nor GroupBox2 enforces a choice among the numbered check boxes; each
    ''' CheckBox keeps its own Checked value, which must be read on its own.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
#End Region
End Class
