' Declares the fields and controls of a Windows Forms dialog: a three-page tab control, text boxes
' for steps, burned fat, calories, walking time and aerobic steps, three sets of radio buttons,
' distance labels and OK and Cancel buttons. The constructor runs InitializeComponent, and Dispose
' releases the components container before passing control to the base form. Beside the controls,
' each instance keeps its own libDB object, an opentab integer starting at 0, and
' libDefine.sUserData and sNPUserConf structures.
Partial Public Class frmNpConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's components; Dispose frees it only when it has been created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private sel_user_data As libDefine.sUserData      ' user data

    ' user configuration
    Private sel_user_conf As sNPUserConf
    ''' <summary>
    ''' Created as a field initializer, so each form has its own libDB before the constructor body
    ''' runs.
    ''' </summary>
    Private Db As New libDB
    Private opentab As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields below are set before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the container when disposing is False, as on the finalizer path, and also
        ' when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets handler methods attach with Handles clauses, and Friend exposes each control
    ''' to code in the same assembly.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtSteps As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Six range options; as in any group of radio buttons sharing one container, checking one
    ''' clears the others.
    ''' </summary>
    Friend WithEvents radioRange1 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRange2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRange3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRange4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRange5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRange6 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek1 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek6 As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeek7 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBurnedFat As System.Windows.Forms.TextBox
    Friend WithEvents txtCalories As System.Windows.Forms.TextBox
    Friend WithEvents txtWalkingTime As System.Windows.Forms.TextBox
    Friend WithEvents txtAerobicSteps As System.Windows.Forms.TextBox
    Friend WithEvents grpGraphStartup As System.Windows.Forms.GroupBox
    Friend WithEvents grpPageStartup As System.Windows.Forms.GroupBox
    Friend WithEvents radioGraph6 As System.Windows.Forms.RadioButton
    Friend WithEvents radioGraph5 As System.Windows.Forms.RadioButton
    Friend WithEvents radioGraph4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioGraph3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioGraph2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioGraph1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpWeek As System.Windows.Forms.GroupBox
    Friend WithEvents lblDistance As System.Windows.Forms.Label
    Friend WithEvents lblDistanceName As System.Windows.Forms.Label

End Class
