Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#Region " Data Declarations "

    'Holds the application path to the BodyGuard application
    Private stgApplicationPath As String = ""

    'Holds the number of ticks that will be displayed in the work progress control
    Private iWorkingTimeLenghtCounter As Integer = 0


    'Holds mouse movements, if the mouse did not move for 5 minutes it is the same as when the mouse is at the same place for a long time
    'their is a need to add check in which we will check that the mouse did not move also
    'Therefore if the mouse did not move for x minutes it means that the user drank water and stopped working for x minutes
    Private iWorkingTimeMouseIsStillCounter As Integer = 0

    'Holds the breaking period since last break started, if this number of ticks is getting to the value set in the progress control it means
    'that the break time is over and the Break Ended popup will show and after that the Nagging popup will show
    Private iBreakingTimeLengthCounter As Integer = 0

    'holds the number of ticks as measured by the break mouse move timer
    'if the mouse moved for x minutes (defined by the user) it is equal to the fact that the user is working
    Private iBreakingTimeMouseMoveCounter As Integer = 0

#Region " Inactivity settings "

    'Holds the time that the users will be allowed to work before the first glass
    Private iFirstDrinkIsAfterXminutes As Integer = 5

    'Holds the desired intervals between drinking water
    Private iDrinkInterval As Integer = 115

    'Holds the influence in a rate of 5-100% which define the influence of the user desired "how dry I am" on the frequency that he is required to drink
    Private iDrinkDrynessValueInfluence As Integer = 0

    'Holds the deducted break interval from the value of the drink interval which was increased due to the dryness influence
    Private iDrinkIntervalValue As Integer = 0

    'Holds the number of minutes that the user sits in front of the computer before he takes the first glass of water
    'This number starts from the point that the user turns on the program. This number is reset every time the user takes a glass of water
    Private iMinutesNumberFromStartWorking As Integer = 0
    'Holds the total minutes from the point that the user stops taking the break
    Private iMinutesConunterToEndOfBreak As Integer = 0
    'Holds break timeaccumulation, it will be used for not recommending another break while the total number of minutes of breaks are above
    'a number (default 15 minutes)
    Private iTotalAccumulationOfBreakTime As Integer = 0
    'Holds the number of minutes which have passed since the break began
    Private iMinutesPassedFromBreakStart As Integer = 0

    ' --- Nag Popup
    'Once the period after a break is finished and at least 115 minutes has passed the "Personal Trainer" is activated
    Private bActivateNagPopup As Boolean = False

    'This is a flag that will enable Break popup, this parameter is set after x minute of working when break popup should be activated
    Private bAtivateBreakPopup As Boolean = False

    ''' <summary>
    ''' True only from launch until something clears it.
    ''' </summary>
    Private bBodyGuardJustStarted As Boolean = True

    Private iGlassesNumber As Integer = 0

    Private iSessionMinutesNumber As Integer = 0

    Private MouseXPosition As Integer = 0
    Private MouseYPosition As Integer = 0
    'This variable holds the present status which the application is in.
    'The application statuses are: 
    '   [1] - Waiting for the first opening of water, this is before the first glass and during the time until the drink popup
    '       shows up, this status is a default status and opening of the program means that the status should be this status.
    '   [2] = working but still did not drink water but already drank, this is between the time the glass is drank and the time 
    '       that the user ignored the nag popup (did not drink a glass of water) number of glasses accumulates when the user
    '       ignores the nag - X times of nagging.
    '   [3] = Drinking water, this is when the user get the drink water popup and he confirms that he did drink water and this way
    '       the waiting time for the next drink is reset and only after the amount of allowed countries for the next drink
    '       the drink water popup should show up, the number of glasses is set to zero with each time a break is taken.
    Private iUserStatus As Integer = 1

    ''' <summary>
    ''' These start at 0,0, the same as the current position fields, so the two positions match
    ''' until a real position is stored.
    ''' </summary>
    Private iPreviousMouseXPosition As Integer = 0
    Private iPreviousMouseYPosition As Integer = 0

    Private bStopNagging As Boolean = False

    ''' <summary>
    ''' This instance and objNaggingPopup are two separate frmNag objects, so state set on one is
    ''' not seen by the other.
    ''' </summary>
    Private objNagPopup As New frmNag

    Private bThisIsNewBreak As Boolean = True

    ' --- Break popup
    Private iTimeLeftToNextBreak As Integer = 0
    Private iMinutesLeftBeforNextBreak As Integer = 0
    Private iTimeToEndOfBreak As Integer = 0
    Private iTotalBreaksMinutesAdd1 As Integer = 0
    Private bAllowEndOfBreakPopup As Boolean = False
    Private iNumberOfGlassesConsumed As Integer = 0
    Private bActivateBreakEndedPopup As Boolean = False

#End Region

    Private iScreenWidth As Integer = 0
    Private iScreenHeight As Integer = 0
    Private iWindowPositionStep As Integer = 0
    Private iWindowTop As Integer = 0

    ''' <summary>
    ''' Declared Double, unlike the other popup heights, so values stored here keep fractional
    ''' parts.
    ''' </summary>
    Private iBreakPopupHeight As Double = 0
    Private iCurrentPopUp As Integer = 0

    Private iBreakEndPopupHeight As Integer = 0
    Private iNagPopupHeight As Integer = 0
    Private iWaterPopupHeight As Integer = 0

    'Flag determining that the Drink Water Popup should be activated
    Private bActivateWaterPopup As Boolean = False
    'Holds the interval number at minutes that tells us when should we activate the Drink Water Popup
    Private iTimeToNextDrink As Integer = 0

    Private iNumberOfConfigurationItems As Integer = 21

    Private bIsMainWindowVisible As Boolean = False
    Private bIsThisFirstTimeOperation As Boolean = False
    Private bUserSayDontContinueNagging As Boolean = False
    ''' <summary>
    ''' Both this flag and bThisIsNewBreak start True, so the first break seen after launch counts
    ''' as a new one.
    ''' </summary>
    Private bThisIsStartOfBreak As Boolean = True
    Private bBreakPopupVisible As Boolean = False
    Private bBreakEndPopupVisible As Boolean = False
    Private bNagPopupVisible As Boolean = False
    Private bWaterPopupVisible As Boolean = False
    Private iTimerNagCounter As Integer = 0

    ''' <summary>
    ''' Each popup form is created once, together with the main form, and is held for the life of
    ''' this field rather than created per reminder.
    ''' </summary>
    Private objBreakEndedPopup As New frmBreakEnded
    Private objWaterPopup As New frmDrinkWaterPopUp
    Private objBreakPopup As New frmBreakPopup
    Private objNaggingPopup As New frmNag
    ''' <summary>
    ''' Inside this form the unqualified name Screen refers to this field, not to the Windows Forms
    ''' class, which is why the initializer spells out the full type name. The value is captured
    ''' once, when the form is constructed.
    ''' </summary>
    Private Screen As System.Windows.Forms.Screen = System.Windows.Forms.Screen.PrimaryScreen

    ''' <summary>
    ''' New DateTime is DateTime.MinValue, midnight of year 1, until a real time is assigned.
    ''' </summary>
    Private CurrentTime As New DateTime
    ''' <summary>
    ''' DateTime ticks are 100-nanosecond units and pass the Integer limit of 2,147,483,647 after
    ''' about 214 seconds, so tick counts are kept in Long. One minute is 600,000,000 ticks.
    ''' </summary>
    Private CurrentTimeTicks As Long = 0
    Private StartSessionTicks As Long = 0

    ''' <summary>
    ''' Starts as DateTime.MinValue until an expiration date is assigned.
    ''' </summary>
    Private dtExpirationDate As New DateTime
    Private CodeFor15DaysActivation As String = "<ACTIVATION-CODE>"

#End Region

    ''' <summary>
    ''' Field initializers, including the popup forms and Screen, run right after MyBase.New and
    ''' before InitializeComponent. They therefore cannot use any designer control.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False the call comes from finalization and managed objects may already be
    ''' gone, so components is released only on an explicit Dispose. components stays Nothing if the
    ''' designer added no components.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the
    ''' clipboard, drag and drop and common dialogs, so this attribute must stay on the entry point.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run shows the main form and blocks in the message loop until that form closes. When it
        ' returns, Main ends and the process exits, taking the tray icon with it.
        System.Windows.Forms.Application.Run(New frmBodyGuardMain)
    End Sub


End Class
