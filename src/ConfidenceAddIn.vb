Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.MSProject
Imports System.Math
Imports System.Array
Imports Microsoft.Office.Tools

<Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0), _
 Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Partial Public NotInheritable Class ConfidenceAddIn
    Inherits Microsoft.Office.Tools.AddIn
    Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint

    ''' <summary>
    ''' Project host application, assigned in Initialize from the VSTO host. Every command bar, task
    ''' read and task write in this class goes through it, so nothing that touches it may run before
    ''' Initialize.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0")> _
    Friend WithEvents Application As Microsoft.Office.Interop.MSProject.Application

    ''' <summary>
    ''' Upper index of the 1001-entry lookup tables in the pyramid, double pyramid and normal curve
    ''' builders. It is also the scale that maps a curve position onto a table index: with a width
    ''' of 100, position k reads entry Int(k * 1000 / 100) = 10k.
    ''' </summary>
    Const max_distribution_resolution As Integer = 1000
    Const min_distribution_resolution As Integer = 10
    Const max_tasks As Integer = 1000
    Const min_iterations As Integer = 100
    Const max_iterations As Integer = 10000000

    ''' <summary>
    ''' Multiplier curve shared by the Create*Distribution builders and ApplyDistributions. Each
    ''' builder ReDims it to the requested width and fills it with factors between the left and
    ''' right tails. ApplyDistributions then reads entries 1 to its own width, so a builder must run
    ''' first with a width at least that large. Until a builder runs it holds only two elements.
    ''' </summary>
    Dim DistributionCurve(1) As Double
    Dim sim_answer As Integer = 0
    Dim test_left_tail As Long = 3

    Dim commandBar As Microsoft.Office.Core.CommandBar
    Dim firstButton As Microsoft.Office.Core.CommandBarButton
    Dim SecondButton As Microsoft.Office.Core.CommandBarButton
    Dim ThirdButton As Microsoft.Office.Core.CommandBarButton

    ''' <summary>
    ''' Number of rows in the fully expanded active selection, set by Count_Tasks. Positions 1 to
    ''' this value address ActiveSelection.Tasks.
    ''' </summary>
    Public total_tasks As Integer
    ''' <summary>
    ''' Count of tasks the simulation varies: those not 100% complete, not summary tasks and not
    ''' read-only subproject tasks. Count_Tasks adds to it rather than assigning it, so SimWindows
    ''' zeroes it before each call.
    ''' </summary>
    Public total_active_tasks As Integer
    ''' <summary>
    ''' 1-based map from simulation slot to position in ActiveSelection.Tasks; slot 0 is unused.
    ''' Every later task access reads the selection through this table, so the selection must stay
    ''' as Count_Tasks left it until the run ends.
    ''' </summary>
    Public active_tasks_table() As Long
    ''' <summary>
    ''' Per slot, the number of iterations in which recalculation left that task critical.
    ''' Count_Tasks resets it to zero, and SimWindows divides it by the iteration count for the
    ''' criticality report and the Number20 field.
    ''' </summary>
    Public critical_path_count_table() As Integer
    ''' <summary>
    ''' Sampled durations. Row r (1 to the distribution width) and column s (active task slot) hold
    ''' that task's planned duration scaled by DistributionCurve(r). ApplyDistributions rebuilds it
    ''' on every run.
    ''' </summary>
    Public distributions_table(10, 1) As Double
    ''' <summary>
    ''' Simulated finish dates, indexed by active task slot and iteration number. SimWindows ReDims
    ''' it per run. The iteration loop never writes column 0, so that column keeps the default Date
    ''' value.
    ''' </summary>
    Public results_table(1, 100) As Date

    Dim Simulation_Number As Long
    Dim TaskNumber As Long
    Dim SimStart As Date
    Dim SimEnd As Date


    Dim menuCommandA As CommandBarButton
    Dim menuCommandB As CommandBarButton
    Dim menuCommandC As CommandBarButton
    Dim menuCommandD As CommandBarButton


    ''' <summary>
    ''' Finish dates of the chosen end task, copied out of results_table and sorted ascending so
    ''' that percentile positions can be read directly by index.
    ''' </summary>
    Public OneResult(1) As Date

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub New()
        ' Passes the host item name and add-in name to the VSTO base class.
        MyBase.New("AddIn", "ThisAddIn")
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub Initialize()
        ' Base initialization runs first so the host services used by GetHostItem and the data
        ' cache are available.
        MyBase.Initialize()
        ' Fetches the running Project application. This must come before anything that touches
        ' Application, including the Startup handler that checks the host version.
        Me.Application = Me.GetHostItem(Of Microsoft.Office.Interop.MSProject.Application)(GetType(Microsoft.Office.Interop.MSProject.Application), "Application")
        ' Publishes this instance through Globals so forms elsewhere in the program can reach the
        ' add-in and its public tables.
        Globals.ConfidenceAddIn = Me
        Global.System.Windows.Forms.Application.EnableVisualStyles()
        ' The remaining initialization steps run in a fixed order: cached data, then controls,
        ' then components, then data.
        Me.InitializeCachedData()
        Me.InitializeControls()
        Me.InitializeComponents()
        Me.InitializeData()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub FinishInitialization()
        ' Raises Startup through OnStartup once initialization has finished. This runs
        ' ThisAddIn_Startup, and with it the key check and the menu creation.
        Me.OnStartup()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub InitializeDataBindings()
        ' BindToData is bracketed by BeginInit and EndInit so any bindings it adds are applied as
        ' one batch.
        Me.BeginInitialization()
        Me.BindToData()
        Me.EndInitialization()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeCachedData()
        ' With no data host there is nothing cached to restore, so initialization continues
        ' without cached data.
        If (Me.DataHost Is Nothing) Then
            Return
        End If
        ' Cached members are filled only when the host has already initialized its cache.
        If Me.DataHost.IsCacheInitialized Then
            Me.DataHost.FillCachedData(Me)
        End If
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeData()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub BindToData()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Sub StartCaching(ByVal MemberName As String)
        ' Forwards to the data host to start persisting the named member of this add-in.
        Me.DataHost.StartCaching(Me, MemberName)
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Sub StopCaching(ByVal MemberName As String)
        ' Forwards to the data host to stop persisting the named member.
        Me.DataHost.StopCaching(Me, MemberName)
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Function IsCached(ByVal MemberName As String) As Boolean
        ' Asks the data host whether the named member is currently persisted.
        Return Me.DataHost.IsCached(Me, MemberName)
    End Function

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub BeginInitialization()
        ' Opens the batched initialization that EndInitialization closes.
        Me.BeginInit()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub EndInitialization()
        ' Closes the batch opened by BeginInitialization.
        Me.EndInit()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeControls()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeComponents()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Function NeedsFill(ByVal MemberName As String) As Boolean
        ' Asks the data host whether the named member still has to be filled from the cache.
        Return Me.DataHost.NeedsFill(Me, MemberName)
    End Function

    ''' <summary>
    ''' Computes a single check digit from 0 to 9 for an identifier. Characters are read from the
    ''' right in pairs: the right one of each pair is doubled, with 9 taken off for each whole 5 in
    ''' its value, and the left one is added as it is. Each character's value is its code minus 48,
    ''' so digits count as 0 to 9 and letters count as larger values after upper-casing.
    ''' </summary>
    Public Function checkdigit(ByVal idWithoutCheckDigit As String) As Integer
        Dim checkValue As Integer
        Dim digit As Integer
        Dim sum As Integer
        ' Upper-casing makes lower-case letters give the same values as capitals.
        Dim upperId As String = UCase(idWithoutCheckDigit)
        sum = 0
        ' Steps leftward two characters at a time from the last one. The last character is
        ' therefore always a doubled one, whatever the length.
        For position As Integer = Len(upperId) To 1 Step -2
            ' Subtracting 48 turns '0' to '9' into 0 to 9; 'A' becomes 17.
            digit = Asc(Mid(upperId, position, 1)) - 48
            ' Doubles the value and takes away 9 for every whole 5 in it. A 7 gives 14 - 9 = 5, a
            ' 3 gives 6, and 'A' (17) gives 34 - 3 * 9 = 7.
            sum = CInt(sum + 2 * digit - Int(digit / 5) * 9)
            ' On an odd length, the last pass lands on position 1, which has no partner to its
            ' left.
            If position > 1 Then
                digit = Asc(Mid(upperId, position - 1, 1)) - 48
                sum = sum + digit
            End If
        Next
        ' Characters below '0' give negative values and can drive the sum negative, so its
        ' absolute value is used instead.
        If sum < 0 Then
            sum = 0 - sum
        End If
        ' Adding 10 leaves the last digit of the sum unchanged.
        sum = sum + 10
        ' Picks the digit that brings the sum up to a multiple of 10; the outer Mod turns a result
        ' of 10 into 0. For "12": 2 doubles to 4, 1 adds 1, the sum is 5, plus 10 gives 15, and
        ' (10 - 5) Mod 10 = 5.
        checkValue = (10 - sum Mod 10) Mod 10
        Return checkValue
    End Function

    ''' <summary>
    ''' Applies a position-dependent character shift to a stored authorization string. The first
    ''' three characters pass through unchanged. From zero-based position 3 onward, each character
    ''' code is lowered by 17 plus (position Mod 5): position 3 drops by 20, position 4 by 21 and
    ''' position 5 by 17. The length is preserved.
    ''' </summary>
    Public Function DecodeKey(ByVal LKey As String) As String
        ' Copies the first three characters unchanged. A string shorter than three characters
        ' makes this line throw, because indexes 0 to 2 are read unconditionally.
        Dim decoded As String = LKey(0) & LKey(1) & LKey(2)
        Dim position As Integer
        Dim result As String
        For position = 3 To LKey.Length - 1
            ' Mod binds tighter than subtraction, so this is code - 17 - (position Mod 5). The
            ' amount subtracted cycles through 17 to 21 every five positions.
            decoded = decoded & Chr(Asc(LKey(position)) - 17 - position Mod 5)
        Next
        result = decoded
        Return result
    End Function

    ''' <summary>
    ''' Checks an eight-character expiry stamp against the current date: the year is in the first
    ''' four characters, the month and day in the last four. A year, month or day earlier than
    ''' today's makes the stamp invalid, shows a coded message and opens the authorization code
    ''' dialog. A stamp for today or any later date passes.
    ''' </summary>
    Public Function DateOK(ByVal DateString As String) As Boolean
        Dim dayValue As Integer
        Dim authForm As EnterAuthCode
        Dim isValid As Boolean = True
        Dim monthValue As Integer
        ' Val reads the leading number of the first four characters. Non-numeric text gives 0,
        ' which is earlier than any current year, so a malformed stamp counts as expired.
        Dim yearValue As Integer = CInt(Val(Left(DateString, 4)))
        ' Keeps only the last four characters. The month is therefore read from the fifth and
        ' sixth characters of the original, and the day from the seventh and eighth.
        DateString = Right(DateString, 4)
        monthValue = CInt(Val(Left(DateString, 2)))
        dayValue = CInt(Val(Right(DateString, 2)))
        ' A past year fails at once. The month and day are compared only when the year equals the
        ' current one.
        If yearValue < Now.Year Then
            isValid = False
            ' Each failure opens a new EnterAuthCode dialog modally, so the user can enter another
            ' code before this check returns False.
            MsgBox("E06Y: Authosization Code has expired")
            authForm = New EnterAuthCode
            authForm.ShowDialog()
        End If
        ' Stamps in the current year are compared by month first, and by day only when the months
        ' match. A later month in the current year therefore passes whatever its day.
        If yearValue = Now.Year Then
            If monthValue < Now.Month Then
                isValid = False
                MsgBox("E06M: Authosization Code has expired")
                authForm = New EnterAuthCode
                authForm.ShowDialog()
            ElseIf monthValue = Now.Month Then
                ' Expiry on the current day still passes; only a day before today fails.
                If dayValue < Now.Day Then
                    isValid = False
                    MsgBox("E06D: Authosization Code has expired")
                    authForm = New EnterAuthCode
                    authForm.ShowDialog()
                End If
            End If
        End If
        Return isValid
    End Function

    ''' <summary>
    ''' Validates the authorization code stored in the user's registry settings under application
    ''' Confidence01MSP, section Keys. A missing code opens the authorization options dialog.
    ''' Otherwise the code is decoded and must be 18 characters long, begin with D01, and carry in
    ''' characters 10 to 17 an expiry stamp that DateOK accepts. Each failure shows its own message,
    ''' usually followed by the code entry dialog, and the method returns False.
    ''' </summary>
    Public Function ConfidenceKeyOK() As Boolean
        Dim keyOK As Boolean
        Dim authForm As EnterAuthCode
        Dim optionsForm As AuthOptions2
        Dim decodedKey As String
        ' GetSetting returns the supplied default "0" when no value was ever saved, and that case
        ' is treated as no code entered.
        If GetSetting("Confidence01MSP", "Keys", "AuthCode", "0") = "0" Then
            keyOK = False
            decodedKey = ""
            ' With no code saved, the user is sent to the options dialog rather than the code
            ' entry dialog, and the later block is skipped because decodedKey is empty.
            MsgBox("E01: No authorization code entered")
            optionsForm = New AuthOptions2
            optionsForm.ShowDialog()
        Else
            ' The same setting is read again here and decoded before the checks below.
            decodedKey = GetSetting("Confidence01MSP", "Keys", "AuthCode", "0")
            decodedKey = DecodeKey(decodedKey)
            keyOK = True
            ' The length is checked before the prefix and the date, so the Substring(10, 8) call
            ' below always has 18 characters to work on.
            If decodedKey.Length <> 18 Then
                keyOK = False
                decodedKey = ""
                MsgBox("E02: Authorisation Code Format")
                authForm = New EnterAuthCode
                authForm.ShowDialog()
            ElseIf Left(decodedKey, 3) <> "D01" Then
                keyOK = False
                decodedKey = ""
                MsgBox("E03: Invalid Authozation Code")
                authForm = New EnterAuthCode
                authForm.ShowDialog()
            ElseIf Not DateOK(decodedKey.Substring(10, 8)) Then
                MsgBox("License Expired")
                keyOK = False
                decodedKey = ""
            End If
        End If
        ' Every failure above cleared decodedKey, so this block runs only for a code that passed
        ' all three checks. It repeats the length and prefix tests and confirms keyOK as True.
        If decodedKey.Length <> 0 Then
            If decodedKey.Length <> 18 Then
                MsgBox("E02: Authorization code length error")
                keyOK = False
                authForm = New EnterAuthCode
                authForm.ShowDialog()
            ElseIf Left(decodedKey, 3) <> "D01" Then
                MsgBox("E03: A valid authorization key has not been entered")
                keyOK = False
                authForm = New EnterAuthCode
                authForm.ShowDialog()
            Else
                keyOK = True
            End If
        End If
        Return keyOK
    End Function

    ''' <summary>
    ''' Runs once when Project loads the add-in. The command bar is added only when the
    ''' authorization code is valid and the host version is 12 to 15, so an invalid code or an
    ''' unsupported version leaves the add-in without a menu.
    ''' </summary>
    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        If ConfidenceKeyOK() Then
            ' Val reads the leading number of a version string such as "14.0" and ignores the
            ' rest.
            If Val(Application.Version) <= 11 Then 'version 11 = Project 2003; 12 = 2007; 14 = 2010: 15 = 2013

                MsgBox("This version of Confidence Risk Manager is to run on Microsoft Project 2007, 2010 & 2013.  This is an earlier version of Microsoft Project and can not support Confidence Risk Manager.")

            ElseIf Val(Application.Version) > 15 Then
                MsgBox("This version of Confidence Risk Manager is to run on Microsoft Project 2007, 2010 & 2013.  This is a later version of Microsoft Project and is not supported by Confidence Risk Manage Version 1")
            Else
                ' Only versions from 12 up to 15 reach this branch.
                AddMenuBar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the Project Confidence toolbar at the top of the window, with three buttons wired to
    ''' the simulation, code entry and about handlers. The bar is created with Temporary = True, so
    ''' Project does not keep it between sessions and it must be rebuilt each time. The bar and its
    ''' buttons are held in fields so their Click handlers stay attached while the add-in runs.
    ''' </summary>
    Public Sub AddMenuBar()
        ' The arguments are the bar name, the top position, MenuBar = False and Temporary = True.
        commandBar = Application.CommandBars.Add("Project Confidence", MsoBarPosition.msoBarTop, False, True)
        firstButton = commandBar.Controls.Add(MsoControlType.msoControlButton)
        firstButton.Caption = "Run Simulation"
        ' AddHandler connects each button's Click event to a private handler with the
        ' CommandBarButton/Cancel signature.
        AddHandler firstButton.Click, AddressOf SimWindows
        SecondButton = commandBar.Controls.Add(MsoControlType.msoControlButton)
        SecondButton.Caption = "Enter Authorisation Code"
        AddHandler SecondButton.Click, AddressOf enterauthcode
        ThirdButton = commandBar.Controls.Add(MsoControlType.msoControlButton)
        ThirdButton.Caption = "About"
        AddHandler ThirdButton.Click, AddressOf aboutcode
        ' Command bars are created hidden, so the bar is shown explicitly.
        commandBar.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds the toolbar by deleting the current bar and adding a fresh one. commandBar must
    ''' already hold a bar from AddMenuBar. SimWindows calls this after every use, which also
    ''' replaces the button objects and their Click handlers.
    ''' </summary>
    Public Sub redo_menu()
        ' Deleting first means the old bar, with its buttons and handlers, does not remain
        ' alongside the new one.
        commandBar.Delete()
        AddMenuBar()
    End Sub

    ''' <summary>
    ''' Shows the About box modally, then hides and disposes it. A form shown with ShowDialog is not
    ''' disposed when it closes, so Dispose releases it here.
    ''' </summary>
    Private Sub aboutcode(ByVal ctrl As Microsoft.Office.Core.CommandBarButton, ByRef Cancel As Boolean)
        Dim about_box As New AboutBox1
        about_box.ShowDialog()
        about_box.Hide()
        about_box.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the authorization code dialog modally and disposes it once it closes.
    ''' </summary>
    Private Sub enterauthcode(ByVal ctrl As Microsoft.Office.Core.CommandBarButton, ByRef Cancel As Boolean)
        Dim key As New EnterAuthCode
        key.ShowDialog()
        key.Dispose()
    End Sub
    ''' <summary>
    ''' Runs a complete simulation from the Run Simulation button. It collects the active tasks,
    ''' lets the user pick the end task, curve, tails and iteration count, and builds the factor
    ''' curve and per-task duration table. Each iteration draws a duration for every active task,
    ''' recalculates the plan, and records each finish date and critical flag. Afterward the planned
    ''' durations are restored, the sorted end-task finishes give the percentile report and chart,
    ''' and the critical counts give the criticality report.
    ''' </summary>
    Private Sub SimWindows(ByVal ctrl As Microsoft.Office.Core.CommandBarButton, ByRef Cancel As Boolean)
        ' Count_Tasks adds to both counters, so they are zeroed here to keep counts from a
        ' previous run out.
        total_active_tasks = 0
        total_tasks = 0



        ' Dialog that collects the settings. It is created before the task count so its combo box
        ' can be filled from the active task list.
        Dim get_requirements As New horizon_preSim
        Dim Results As Results
        ' Fills active_tasks_table and zeroes critical_path_count_table. Every later task access
        ' goes through that table.
        Count_Tasks()
        ' With no task left to vary, the dialog is never shown and the run goes straight to the
        ' menu rebuild.
        If total_active_tasks < 1 Then

        Else
            Dim Description As String
            ' Items are added in slot order, so combo entry i - 1 corresponds to slot i.
            For task_entry As Long = 1 To total_active_tasks
                ' Each entry reads like " 5: Design". Str puts a leading space before a positive
                ' number, and the number is the position in the selection, which the end-task
                ' parsing below reads back.
                Description = Str(active_tasks_table(task_entry)) + ": " + Application.ActiveSelection.Tasks(active_tasks_table(task_entry)).Name
                get_requirements.End_Task_Combo_Box.Items.Add(Description)
            Next
            ' The first active task is preselected as the end task.
            get_requirements.End_Task_Combo_Box.Text = get_requirements.End_Task_Combo_Box.Items(0)

            ' Shows the number of active tasks in the dialog.
            get_requirements.Label12.Text = Str(total_active_tasks)

            Dim iteration As Long
            Dim task As Long
            Dim next_task_list As Integer
            Dim rand_iteration As Long
            Dim job_end_task As String
            Dim Left_Tail_Value As String
            Dim Right_Tail_Value As String
            Dim task_to_analyse As Long
            Dim end_task_pointer As Integer
            Dim datapoint As Integer

            ' Modal. The dialog's runsim flag reports whether the user chose to run, and its
            ' controls are read afterward for the settings.
            get_requirements.ShowDialog()

            If get_requirements.runsim Then

                ' Start time for the report headers.
                SimStart = Now()
                Dim Type_of_Distribution_Curve As String
                ' The curve name is kept for both report headers.
                Type_of_Distribution_Curve = get_requirements.DistributionLabel.Text
                ' The label text must match one of these six names exactly. Every builder gets
                ' width 100 and tails converted from percentages, so a left tail of 80 and a right
                ' tail of 150 become factors 0.8 and 1.5. A label matching none of them leaves
                ' DistributionCurve as it was.
                Select Case get_requirements.DistributionLabel.Text
                    Case "Square"
                        ' Evenly spaced factors between the tails.
                        CreateSquareDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                    Case "Left Sided Right-Angle Triangle"
                        ' Factors crowd toward the left tail.
                        CreateLeftRightAngleDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                    Case "Right Sided Right-Angle Triangle"
                        ' Factors crowd toward the right tail.
                        CreateRightRightAngleDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                    Case "Normal Distribution"
                        ' Table-driven factors that gather around the midpoint of the tails.
                        CreateNormalDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                    Case "Pyramid"
                        CreatePeakDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                    Case "Double Pyramid"
                        CreateDoublePeakDistribution(100, get_requirements.Left_Tail.Value / 100, get_requirements.right_tail.Value / 100)
                End Select

                ' Turns the curve into 100 candidate durations per active task, using each task's
                ' current duration. It must therefore run before the iteration loop overwrites any
                ' duration.
                ApplyDistributions(100)

                ' Tail settings as text for the report headers; Str adds a leading space.
                Left_Tail_Value = Str(get_requirements.Left_Tail.Value)
                Right_Tail_Value = Str(get_requirements.right_tail.Value)

                ' One row per active task slot and one column per iteration. ReDim without
                ' Preserve clears finish dates from an earlier run.
                ReDim results_table(total_active_tasks, get_requirements.Requested_Iterations.Value)
                ' Manual calculation and no screen updates keep Project from rescheduling and
                ' redrawing after each duration write. The loop calls CalculateProject itself once
                ' per iteration, and both settings are switched back on after the plan is
                ' restored.
                Application.Calculation = PjCalculation.pjManual
                Application.ScreenUpdating = False
                ' Iteration count captured as text for the report headers.
                Dim iteration_requirement As String = Str(get_requirements.Requested_Iterations.Value)
                ' Slot-indexed copy of each planned duration, taken before any write so the plan
                ' can be put back exactly as it was once all iterations are done.
                Dim planned_durations(total_active_tasks) As Object
                For task = 1 To total_active_tasks
                    planned_durations(task) = Application.ActiveSelection.Tasks(active_tasks_table(task)).Duration
                Next
                ' One pass per requested iteration. Iteration numbers start at 1 and match the
                ' columns of results_table.
                For iteration = 1 To get_requirements.Requested_Iterations.Value

                    ' For each iteration set the duration of each task
                    For task = 1 To total_active_tasks
                        ' Rnd returns values in [0, 1), so this gives a whole number from 1 to
                        ' 100, matching the rows of distributions_table built with width 100. A
                        ' Rnd of 0.374 picks row 38.
                        rand_iteration = Int(1 + (Rnd() * 100))
                        ' Each task draws its own row, so tasks vary independently within an
                        ' iteration.
                        Application.ActiveSelection.Tasks(active_tasks_table(task)).Duration = Int(distributions_table(rand_iteration, task))
                    Next
                    ' One recalculation after all durations are set, so finish dates and critical
                    ' flags reflect the whole sampled plan.
                    Application.CalculateProject()
                    For task = 1 To total_active_tasks
                        ' The finish of every active task is kept, although only the end task's
                        ' row is reported.
                        results_table(task, iteration) = Application.ActiveSelection.Tasks(active_tasks_table(task)).Finish
                        'checks to see if task is critical (if it is critical add 1)
                        If Application.ActiveSelection.Tasks(active_tasks_table(task)).Critical = True Then
                            ' Counts the iterations in which the task ended up critical; the count
                            ' becomes a percentage later.
                            critical_path_count_table(task) = critical_path_count_table(task) + 1
                        End If
                    Next
                Next
                ' Put the plan's durations back and schedule it again
                For task = 1 To total_active_tasks
                    ' Writes each planned duration back; CalculateProject below then reschedules
                    ' the plan with them.
                    Application.ActiveSelection.Tasks(active_tasks_table(task)).Duration = planned_durations(task)
                Next
                ' Reschedules the restored plan while calculation is still manual, so finish dates
                ' match the original durations again.
                Application.CalculateProject()
                get_requirements.Dispose()
                ' End time for the report headers.
                SimEnd = Now()
                ' Calculation and screen updating are switched back on only after the plan is
                ' restored.
                Application.Calculation = PjCalculation.pjAutomatic
                Application.ScreenUpdating = True


                ' Find the completion time brck for a specific task by iteration
                job_end_task = get_requirements.End_Task_Combo_Box.Text
                ' InStrRev finds the last colon, and Left and Val then recover the selection
                ' position at the start of the entry. For " 12: Build: phase 2" the last colon is
                ' inside the name, but Val(" 12: Build") still stops at the first non-digit and
                ' gives 12.
                task_to_analyse = InStrRev(job_end_task, ":")
                ' Everything before the last colon, leading space included.
                Description = Left(job_end_task, task_to_analyse - 1)
                ' Val skips the leading space and stops at the first non-digit.
                task_to_analyse = Val(Description)

                ' Converts the selection position back into the slot index used by results_table.
                ' end_task_pointer stays 0 when nothing matches.
                For next_task_list = 1 To total_active_tasks
                    ' Slot numbers come from distinct selection positions, so at most one slot
                    ' matches.
                    If active_tasks_table(next_task_list) = task_to_analyse Then
                        end_task_pointer = next_task_list
                    End If
                Next
                ' From here on task_to_analyse is the slot index, not the selection position.
                task_to_analyse = end_task_pointer

                ' Sized 0 to N for N iterations. Entry 0 comes from results_table column 0, which
                ' the loop never filled, so it holds the default Date value and sorts to the
                ' front.
                ReDim OneResult(get_requirements.Requested_Iterations.Value)
                ' Copies the end task's finish for every iteration, plus column 0.
                For iteration = 0 To get_requirements.Requested_Iterations.Value
                    OneResult(iteration) = results_table(task_to_analyse, iteration)
                Next

                ' Array.Sort orders the dates ascending. With the default Date at index 0, index k
                ' then holds the k-th earliest simulated finish; for 1000 iterations the 50% row
                ' reads index 500, the 500th earliest finish.
                Sort(OneResult)
                ' A new results form is created for each run.
                Results = New Results
                ' Report header: curve, iteration count, tails, end task, user, machine and run
                ' times.
                Results.ProbabilityResults.Text = "PROJECT CONFIDENCE Probability analysis report" & vbCrLf & "*************************************" & vbCrLf & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Distribution: " & Type_of_Distribution_Curve & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Number of iterations: " & iteration_requirement & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Left tail value: " & Left_Tail_Value & vbCrLf & "Right tail value: " & Right_Tail_Value & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "End task: " & job_end_task & vbCrLf
                ' My.User.Name is the Windows account running Project, and My.Computer.Name is the
                ' machine it runs on.
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Run by: " & My.User.Name & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Run on computer: " & My.Computer.Name & vbCrLf
                Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & "Simulation Started: " & SimStart & vbCrLf & "Simulation completed: " & SimEnd & vbCrLf & job_end_task & vbCrLf & vbCrLf

                ' Percentile rows from 1% to 99% read index Int(p * N / 100). With 150 iterations,
                ' 1% reads Int(1.5) = index 1 and 99% reads Int(148.5) = index 148.
                For datapoint = 1 To 99
                    ' Str puts a space before the number, giving lines like " 50% =".
                    Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & Str(datapoint) & "% ="

                    ' Each line pairs the percentage with the finish date by which that share of
                    ' iterations had ended.
                    Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & OneResult(Int(datapoint * get_requirements.Requested_Iterations.Value / 100)) & vbCrLf
                    ' Chart point with the finish date on X and the percentage on Y, which builds
                    ' a cumulative curve.
                    Results.ResultsChart.Series(0).Points.AddXY(OneResult(Int(datapoint * get_requirements.Requested_Iterations.Value / 100)), datapoint)
                Next

                ' Adds nine finer rows from 99.1% to 99.9% using tenths. With 1000 iterations they
                ' read indexes 991 to 999; with 100 iterations every one reads index 99 and prints
                ' the same date.
                For datapoint = 991 To 999
                    ' Str of a tenth gives " 99.1" and so on.
                    Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & Str(datapoint / 10) & "% ="

                    ' Same index rule with a fractional percentage: 99.5% of 1000 iterations reads
                    ' Int(995) = index 995.
                    Results.ProbabilityResults.Text = Results.ProbabilityResults.Text & OneResult(Int(datapoint / 10 * get_requirements.Requested_Iterations.Value / 100)) & vbCrLf
                    ' These finer points extend the top end of the chart.
                    Results.ResultsChart.Series(0).Points.AddXY(OneResult(Int(datapoint / 10 * get_requirements.Requested_Iterations.Value / 100)), datapoint / 10)
                Next

                ' The criticality report repeats the same run header as the probability report.
                Results.CriticalityResults.Text = "PROJECT CONFIDENCE Task criticality analysis report" & vbCrLf & "*******************************************" & vbCrLf & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Distribution: " & Type_of_Distribution_Curve & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Number of iterations: " & iteration_requirement & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Left tail value: " & Left_Tail_Value & vbCrLf & "Right tail value: " & Right_Tail_Value & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "End task: " & job_end_task & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Run by: " & My.User.Name & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Run on computer: " & My.Computer.Name & vbCrLf
                Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Simulation Started: " & SimStart & vbCrLf & "Simulation completed: " & SimEnd & vbCrLf & job_end_task & vbCrLf & vbCrLf

                ' One line per active task: its selection position, its name, its critical count
                ' and that count as a share of all iterations, so 250 of 1000 prints 25%.
                For next_task_list = 1 To total_active_tasks
                    ' Str of the selection position gives "( 5) " in the line.
                    Results.CriticalityResults.Text = Results.CriticalityResults.Text & "(" & Str(active_tasks_table(next_task_list)) & ") " & Application.ActiveSelection.Tasks(active_tasks_table(next_task_list)).Name & " "
                    Results.CriticalityResults.Text = Results.CriticalityResults.Text & "Critical " & Str(critical_path_count_table(next_task_list)) & " times out of " & Str(get_requirements.Requested_Iterations.Value) & " iterations => "
                    ' The division is floating-point, so fractions survive: 333 of 1000 prints
                    ' 33.3.
                    Results.CriticalityResults.Text = Results.CriticalityResults.Text & Str(critical_path_count_table(next_task_list) / get_requirements.Requested_Iterations.Value * 100) & "%" & vbCrLf
                    ' Also writes the percentage into the task's Number20 custom field, where it
                    ' stays with the plan after the run.
                    Application.ActiveSelection.Tasks(active_tasks_table(next_task_list)).Number20 = critical_path_count_table(next_task_list) / get_requirements.Requested_Iterations.Value * 100
                Next
                ' End Criticality calculation addition

                Results.ResultsChart.Series(0).LegendText = "Probability report for task " & job_end_task
                ' Labels the results form with the chosen end-task entry.
                Results.Label4.Text = job_end_task

                ' Modal; the form is closed and disposed once the user dismisses it.
                Results.ShowDialog()

                Results.Close()
                Results.Dispose()

            Else
                ' The dialog was dismissed without running, so it is only disposed.
                get_requirements.Dispose()
            End If
        End If
        ' The toolbar is rebuilt after every use of this button, whether or not a simulation ran.
        redo_menu()
    End Sub
    ''' <summary>
    ''' Expands the whole outline, selects every task and records which selected tasks the
    ''' simulation may vary. Two passes over the selection are needed: the first counts matching
    ''' tasks so the arrays can be sized, and the second fills them. Entries in active_tasks_table
    ''' are positions within ActiveSelection.Tasks, not task IDs.
    ''' </summary>
    Public Sub Count_Tasks()
        'function to count how many tasks are included in the project
        'extract active tasks to a table
        ' Count the number of tasks in the current plan
        Application.SelectAll()
        ' Showing all tasks and then subtasks, with a SelectAll before each step and after the
        ' last, leaves the outline expanded. The final selection then takes in every visible task
        ' row.
        Application.OutlineShowAllTasks()
        Application.SelectAll()
        Application.OutlineShowSubTasks()
        Application.SelectAll()
        ' Total rows in the selection; positions 1 to this count are examined below.
        total_tasks = Application.ActiveSelection.Tasks.Count

        Dim task_number As Long
        'Count the number of active tasks
        For task_number = 1 To total_tasks
            ' A task is active when it is not 100% complete, not a summary task and not a
            ' read-only subproject task. VB's And does not short-circuit, so all three properties
            ' are read every time.
            If Application.ActiveSelection.Tasks(task_number).PercentComplete <> 100 And Application.ActiveSelection.Tasks(task_number).Summary <> True And Application.ActiveSelection.Tasks(task_number).SubProjectReadOnly <> True Then
                total_active_tasks = total_active_tasks + 1
            End If
        Next
        'load active task into a table & critical path = 0
        Dim next_task_list As Long
        next_task_list = 0
        ' Both arrays are 1-based with slot 0 unused. ReDim without Preserve also zeroes critical
        ' counts left over from a previous run.
        ReDim active_tasks_table(total_active_tasks)
        ReDim critical_path_count_table(total_active_tasks)
        ' Second pass with the same test as the first, so exactly total_active_tasks slots are
        ' filled, in selection order.
        For task_number = 1 To total_tasks
            If Application.ActiveSelection.Tasks(task_number).PercentComplete <> 100 And Application.ActiveSelection.Tasks(task_number).Summary <> True And Application.ActiveSelection.Tasks(task_number).SubProjectReadOnly <> True Then
                next_task_list = next_task_list + 1
                active_tasks_table(next_task_list) = task_number
                critical_path_count_table(next_task_list) = 0
            End If
        Next

    End Sub
    ''' <summary>
    ''' Builds distributions_table by multiplying each active task's current duration by every
    ''' factor in DistributionCurve from index 1 to DistributionWidth. The product is stored in a
    ''' Long, so it becomes a whole value: a duration of 4800 with factor 0.805 is stored as 3864.
    ''' Because it reads durations from Project, this must run while they are still the planned
    ''' ones, and after a curve at least this wide has been built.
    ''' </summary>
    Public Sub ApplyDistributions(ByVal DistributionWidth As Long)
        'function to apply probability distributions against each activity
        Dim LoopVariable As Long = 0
        Dim TaskVariable As Long = 0
        Dim TaskDurationRequirement As Long
        ' Rows run from 0 to the width and columns from 0 to the task count. Row 0 and column 0
        ' stay 0 because both loops start at 1.
        ReDim distributions_table(DistributionWidth, total_active_tasks)

        For TaskVariable = 1 To total_active_tasks
            For LoopVariable = 1 To DistributionWidth
                ' Assigning the Double product to a Long rounds it to the nearest whole number,
                ' with exact halves going to the even neighbour.
                TaskDurationRequirement = Application.ActiveSelection.Tasks(active_tasks_table(TaskVariable)).Duration * DistributionCurve(LoopVariable)
                distributions_table(LoopVariable, TaskVariable) = TaskDurationRequirement
            Next
        Next
    End Sub
    ''' <summary>
    ''' Spreads WidthOfDistribution factors evenly from LeftTail at index 1 to RightTail at the last
    ''' index. With width 100 and tails 0.8 and 1.2, the step is 0.4 / 99: index 1 holds 0.8, index
    ''' 50 about 0.998 and index 100 holds 1.2. Index 0 is left at 0. The width must be at least 2,
    ''' because the step divides by width - 1.
    ''' </summary>
    Public Sub CreateSquareDistribution(ByVal WidthOfDistribution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)
        'Low discrepancy square probability distribution function

        Dim LoopOne As Long

        ' New curve sized to the width; an earlier curve is discarded.
        ReDim DistributionCurve(WidthOfDistribution)
        For LoopOne = 1 To WidthOfDistribution
            ' Dividing by width - 1 puts the last index exactly on RightTail.
            DistributionCurve(LoopOne) = LeftTail + ((LoopOne - 1) * ((RightTail - LeftTail) / (WidthOfDistribution - 1)))
        Next

    End Sub
    ''' <summary>
    ''' Builds the curve by sampling a fixed 1001-entry table of fractions, which runs from 0 at
    ''' index 0 through 0.5 at index 500 to 1 at index 1000. Each sampled fraction is then mapped
    ''' onto the span between the tails. The spacing of the table entries sets how factors cluster:
    ''' where neighbouring entries lie close together, more curve positions, and so more random
    ''' draws, fall in that part of the span.
    ''' </summary>
    Public Sub CreateDoublePeakDistribution(ByVal WidthOfDistribution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)
        'Low discrepancy pyramidal 85:15 probability distribution function

        Dim LoopOne As Long
        Dim ProbabilityFactor As Double
        ' Sized by max_distribution_resolution, so indexes 0 to 1000 are valid and the index
        ' formula below never goes beyond them.
        Dim LowDiscSeq(max_distribution_resolution) As Double

        Dim ProbRange As Double

        ' Entry 0 maps to LeftTail after scaling. Only curve position 0 reads it, and
        ' ApplyDistributions starts at position 1.
        LowDiscSeq(0) = 0
        LowDiscSeq(1) = 0.015811388
        LowDiscSeq(2) = 0.02236068
        LowDiscSeq(3) = 0.027386128
        LowDiscSeq(4) = 0.031622777
        LowDiscSeq(5) = 0.03354102
        LowDiscSeq(6) = 0.037080992
        LowDiscSeq(7) = 0.040311289
        LowDiscSeq(8) = 0.04330127
        LowDiscSeq(9) = 0.046097722
        ' With width 100, curve position 1, the first one ApplyDistributions uses, reads this
        ' entry, giving LeftTail plus about 0.0487 of the span. At that width only every tenth
        ' entry is reached.
        LowDiscSeq(10) = 0.048733972
        LowDiscSeq(11) = 0.051234754
        LowDiscSeq(12) = 0.053619026
        LowDiscSeq(13) = 0.055901699
        LowDiscSeq(14) = 0.05809475
        LowDiscSeq(15) = 0.060207973
        LowDiscSeq(16) = 0.062249498
        LowDiscSeq(17) = 0.064226163
        LowDiscSeq(18) = 0.066143783
        LowDiscSeq(19) = 0.068007353
        LowDiscSeq(20) = 0.0698212
        LowDiscSeq(21) = 0.071589105
        LowDiscSeq(22) = 0.073314391
        LowDiscSeq(23) = 0.075
        LowDiscSeq(24) = 0.076648549
        LowDiscSeq(25) = 0.078262379
        LowDiscSeq(26) = 0.079843597
        LowDiscSeq(27) = 0.081394103
        LowDiscSeq(28) = 0.08291562
        LowDiscSeq(29) = 0.084409715
        LowDiscSeq(30) = 0.08587782
        LowDiscSeq(31) = 0.087321246
        LowDiscSeq(32) = 0.089442719
        LowDiscSeq(33) = 0.090829511
        LowDiscSeq(34) = 0.092195445
        LowDiscSeq(35) = 0.093541435
        LowDiscSeq(36) = 0.09486833
        LowDiscSeq(37) = 0.09617692
        LowDiscSeq(38) = 0.097467943
        LowDiscSeq(39) = 0.098742088
        LowDiscSeq(40) = 0.1
        LowDiscSeq(41) = 0.101242284
        LowDiscSeq(42) = 0.102469508
        LowDiscSeq(43) = 0.103682207
        LowDiscSeq(44) = 0.104880885
        LowDiscSeq(45) = 0.106066017
        LowDiscSeq(46) = 0.107238053
        LowDiscSeq(47) = 0.108397417
        LowDiscSeq(48) = 0.109544512
        LowDiscSeq(49) = 0.110679718
        LowDiscSeq(50) = 0.111803399
        LowDiscSeq(51) = 0.112915898
        LowDiscSeq(52) = 0.114017543
        LowDiscSeq(53) = 0.115108644
        LowDiscSeq(54) = 0.1161895
        LowDiscSeq(55) = 0.117260394
        LowDiscSeq(56) = 0.118321596
        LowDiscSeq(57) = 0.119373364
        LowDiscSeq(58) = 0.120415946
        LowDiscSeq(59) = 0.121449578
        LowDiscSeq(60) = 0.122474487
        LowDiscSeq(61) = 0.12349089
        LowDiscSeq(62) = 0.124498996
        LowDiscSeq(63) = 0.125499004
        LowDiscSeq(64) = 0.126491106
        LowDiscSeq(65) = 0.127475488
        LowDiscSeq(66) = 0.128452326
        LowDiscSeq(67) = 0.129421791
        LowDiscSeq(68) = 0.130384048
        LowDiscSeq(69) = 0.131339255
        LowDiscSeq(70) = 0.132287566
        LowDiscSeq(71) = 0.133229126
        LowDiscSeq(72) = 0.134164079
        LowDiscSeq(73) = 0.135092561
        LowDiscSeq(74) = 0.136014705
        LowDiscSeq(75) = 0.136930639
        LowDiscSeq(76) = 0.137840488
        LowDiscSeq(77) = 0.138744369
        LowDiscSeq(78) = 0.1396424
        LowDiscSeq(79) = 0.140534693
        LowDiscSeq(80) = 0.141421356
        LowDiscSeq(81) = 0.142302495
        LowDiscSeq(82) = 0.143178211
        LowDiscSeq(83) = 0.144048603
        LowDiscSeq(84) = 0.144913767
        LowDiscSeq(85) = 0.145773797
        LowDiscSeq(86) = 0.146628783
        LowDiscSeq(87) = 0.147478812
        LowDiscSeq(88) = 0.14832397
        LowDiscSeq(89) = 0.149164339
        LowDiscSeq(90) = 0.15
        LowDiscSeq(91) = 0.150831031
        LowDiscSeq(92) = 0.151657509
        LowDiscSeq(93) = 0.152479507
        LowDiscSeq(94) = 0.153297097
        LowDiscSeq(95) = 0.15411035
        LowDiscSeq(96) = 0.154919334
        LowDiscSeq(97) = 0.155724115
        LowDiscSeq(98) = 0.156524758
        LowDiscSeq(99) = 0.157321327
        LowDiscSeq(100) = 0.158113883
        LowDiscSeq(101) = 0.158902486
        LowDiscSeq(102) = 0.159687194
        LowDiscSeq(103) = 0.160468065
        LowDiscSeq(104) = 0.161245155
        LowDiscSeq(105) = 0.162018517
        LowDiscSeq(106) = 0.162788206
        LowDiscSeq(107) = 0.163554272
        LowDiscSeq(108) = 0.164316767
        LowDiscSeq(109) = 0.16507574
        LowDiscSeq(110) = 0.16583124
        LowDiscSeq(111) = 0.166583312
        LowDiscSeq(112) = 0.167332005
        LowDiscSeq(113) = 0.168077363
        LowDiscSeq(114) = 0.16881943
        LowDiscSeq(115) = 0.16955825
        LowDiscSeq(116) = 0.170293864
        LowDiscSeq(117) = 0.171026314
        LowDiscSeq(118) = 0.17175564
        LowDiscSeq(119) = 0.172481883
        LowDiscSeq(120) = 0.173205081
        LowDiscSeq(121) = 0.173925271
        LowDiscSeq(122) = 0.174642492
        LowDiscSeq(123) = 0.175356779
        LowDiscSeq(124) = 0.176068169
        LowDiscSeq(125) = 0.176776695
        LowDiscSeq(126) = 0.177482393
        LowDiscSeq(127) = 0.178185297
        LowDiscSeq(128) = 0.178885438
        LowDiscSeq(129) = 0.17958285
        LowDiscSeq(130) = 0.180277564
        LowDiscSeq(131) = 0.180969611
        LowDiscSeq(132) = 0.181659021
        LowDiscSeq(133) = 0.182345825
        LowDiscSeq(134) = 0.183030052
        LowDiscSeq(135) = 0.183711731
        LowDiscSeq(136) = 0.184390889
        LowDiscSeq(137) = 0.185067555
        LowDiscSeq(138) = 0.185741756
        LowDiscSeq(139) = 0.186413519
        LowDiscSeq(140) = 0.187082869
        LowDiscSeq(141) = 0.187749834
        LowDiscSeq(142) = 0.188414437
        LowDiscSeq(143) = 0.189076704
        LowDiscSeq(144) = 0.18973666
        LowDiscSeq(145) = 0.190394328
        LowDiscSeq(146) = 0.191049732
        LowDiscSeq(147) = 0.191702895
        LowDiscSeq(148) = 0.192353841
        LowDiscSeq(149) = 0.193002591
        LowDiscSeq(150) = 0.193649167
        LowDiscSeq(151) = 0.194293592
        LowDiscSeq(152) = 0.194935887
        LowDiscSeq(153) = 0.195576072
        LowDiscSeq(154) = 0.196214169
        LowDiscSeq(155) = 0.196850197
        LowDiscSeq(156) = 0.197484177
        LowDiscSeq(157) = 0.198116128
        LowDiscSeq(158) = 0.198746069
        LowDiscSeq(159) = 0.19937402
        LowDiscSeq(160) = 0.2
        LowDiscSeq(161) = 0.200624026
        LowDiscSeq(162) = 0.201246118
        LowDiscSeq(163) = 0.201866292
        LowDiscSeq(164) = 0.202484567
        LowDiscSeq(165) = 0.20310096
        LowDiscSeq(166) = 0.203715488
        LowDiscSeq(167) = 0.204328167
        LowDiscSeq(168) = 0.204939015
        LowDiscSeq(169) = 0.205548048
        LowDiscSeq(170) = 0.206155281
        LowDiscSeq(171) = 0.206760731
        LowDiscSeq(172) = 0.207364414
        LowDiscSeq(173) = 0.207966343
        LowDiscSeq(174) = 0.208566536
        LowDiscSeq(175) = 0.209165007
        LowDiscSeq(176) = 0.20976177
        LowDiscSeq(177) = 0.21035684
        LowDiscSeq(178) = 0.210950231
        LowDiscSeq(179) = 0.211541958
        LowDiscSeq(180) = 0.212132034
        LowDiscSeq(181) = 0.212720474
        LowDiscSeq(182) = 0.21330729
        LowDiscSeq(183) = 0.213892496
        LowDiscSeq(184) = 0.214476106
        LowDiscSeq(185) = 0.215058132
        LowDiscSeq(186) = 0.215638587
        LowDiscSeq(187) = 0.216217483
        LowDiscSeq(188) = 0.216794834
        LowDiscSeq(189) = 0.217370651
        LowDiscSeq(190) = 0.217944947
        LowDiscSeq(191) = 0.218517734
        LowDiscSeq(192) = 0.219089023
        LowDiscSeq(193) = 0.219658826
        LowDiscSeq(194) = 0.220227155
        LowDiscSeq(195) = 0.220794022
        LowDiscSeq(196) = 0.221359436
        LowDiscSeq(197) = 0.22192341
        LowDiscSeq(198) = 0.222485955
        LowDiscSeq(199) = 0.22304708
        LowDiscSeq(200) = 0.223606798
        LowDiscSeq(201) = 0.224165118
        LowDiscSeq(202) = 0.224722051
        LowDiscSeq(203) = 0.225277607
        LowDiscSeq(204) = 0.225831796
        LowDiscSeq(205) = 0.226384628
        LowDiscSeq(206) = 0.226936114
        LowDiscSeq(207) = 0.227486263
        LowDiscSeq(208) = 0.228035085
        LowDiscSeq(209) = 0.228582589
        LowDiscSeq(210) = 0.229128785
        LowDiscSeq(211) = 0.229673682
        LowDiscSeq(212) = 0.230217289
        LowDiscSeq(213) = 0.230759615
        LowDiscSeq(214) = 0.23130067
        LowDiscSeq(215) = 0.231840462
        LowDiscSeq(216) = 0.232379001
        LowDiscSeq(217) = 0.232916294
        LowDiscSeq(218) = 0.233452351
        LowDiscSeq(219) = 0.233987179
        LowDiscSeq(220) = 0.234520788
        LowDiscSeq(221) = 0.235053185
        LowDiscSeq(222) = 0.23558438
        LowDiscSeq(223) = 0.236114379
        LowDiscSeq(224) = 0.236643191
        LowDiscSeq(225) = 0.237170825
        LowDiscSeq(226) = 0.237697286
        LowDiscSeq(227) = 0.238222585
        LowDiscSeq(228) = 0.238746728
        LowDiscSeq(229) = 0.239269722
        LowDiscSeq(230) = 0.239791576
        LowDiscSeq(231) = 0.240312297
        LowDiscSeq(232) = 0.240831892
        LowDiscSeq(233) = 0.241350368
        LowDiscSeq(234) = 0.241867732
        LowDiscSeq(235) = 0.242383993
        LowDiscSeq(236) = 0.242899156
        LowDiscSeq(237) = 0.243413229
        LowDiscSeq(238) = 0.243926218
        LowDiscSeq(239) = 0.244438131
        LowDiscSeq(240) = 0.244948974
        LowDiscSeq(241) = 0.245458754
        LowDiscSeq(242) = 0.245967478
        LowDiscSeq(243) = 0.246475151
        LowDiscSeq(244) = 0.246981781
        LowDiscSeq(245) = 0.247487373
        LowDiscSeq(246) = 0.247991935
        LowDiscSeq(247) = 0.248495473
        LowDiscSeq(248) = 0.248997992
        LowDiscSeq(249) = 0.249499499
        LowDiscSeq(250) = 0.25
        LowDiscSeq(251) = 0.250500501
        LowDiscSeq(252) = 0.251002008
        LowDiscSeq(253) = 0.251504527
        LowDiscSeq(254) = 0.252008065
        LowDiscSeq(255) = 0.252512627
        LowDiscSeq(256) = 0.253018219
        LowDiscSeq(257) = 0.253524849
        LowDiscSeq(258) = 0.254032522
        LowDiscSeq(259) = 0.254541246
        LowDiscSeq(260) = 0.255051026
        LowDiscSeq(261) = 0.255561869
        LowDiscSeq(262) = 0.256073782
        LowDiscSeq(263) = 0.256586771
        LowDiscSeq(264) = 0.257100844
        LowDiscSeq(265) = 0.257616007
        LowDiscSeq(266) = 0.258132268
        LowDiscSeq(267) = 0.258649632
        LowDiscSeq(268) = 0.259168108
        LowDiscSeq(269) = 0.259687703
        LowDiscSeq(270) = 0.260208424
        LowDiscSeq(271) = 0.260730278
        LowDiscSeq(272) = 0.261253272
        LowDiscSeq(273) = 0.261777415
        LowDiscSeq(274) = 0.262302714
        LowDiscSeq(275) = 0.262829175
        LowDiscSeq(276) = 0.263356809
        LowDiscSeq(277) = 0.263885621
        LowDiscSeq(278) = 0.26441562
        LowDiscSeq(279) = 0.264946815
        LowDiscSeq(280) = 0.265479212
        LowDiscSeq(281) = 0.266012821
        LowDiscSeq(282) = 0.266547649
        LowDiscSeq(283) = 0.267083706
        LowDiscSeq(284) = 0.267620999
        LowDiscSeq(285) = 0.268159538
        LowDiscSeq(286) = 0.26869933
        LowDiscSeq(287) = 0.269240385
        LowDiscSeq(288) = 0.269782711
        LowDiscSeq(289) = 0.270326318
        LowDiscSeq(290) = 0.270871215
        LowDiscSeq(291) = 0.271417411
        LowDiscSeq(292) = 0.271964915
        LowDiscSeq(293) = 0.272513737
        LowDiscSeq(294) = 0.273063886
        LowDiscSeq(295) = 0.273615372
        LowDiscSeq(296) = 0.274168204
        LowDiscSeq(297) = 0.274722393
        LowDiscSeq(298) = 0.275277949
        LowDiscSeq(299) = 0.275834882
        LowDiscSeq(300) = 0.276393202
        LowDiscSeq(301) = 0.27695292
        LowDiscSeq(302) = 0.277514045
        LowDiscSeq(303) = 0.27807659
        LowDiscSeq(304) = 0.278640564
        LowDiscSeq(305) = 0.279205978
        LowDiscSeq(306) = 0.279772845
        LowDiscSeq(307) = 0.280341174
        LowDiscSeq(308) = 0.280910977
        LowDiscSeq(309) = 0.281482266
        LowDiscSeq(310) = 0.282055053
        LowDiscSeq(311) = 0.282629349
        LowDiscSeq(312) = 0.283205166
        LowDiscSeq(313) = 0.283782517
        LowDiscSeq(314) = 0.284361413
        LowDiscSeq(315) = 0.284941868
        LowDiscSeq(316) = 0.285523894
        LowDiscSeq(317) = 0.286107504
        LowDiscSeq(318) = 0.28669271
        LowDiscSeq(319) = 0.287279526
        LowDiscSeq(320) = 0.287867966
        LowDiscSeq(321) = 0.288458042
        LowDiscSeq(322) = 0.289049769
        LowDiscSeq(323) = 0.28964316
        LowDiscSeq(324) = 0.29023823
        LowDiscSeq(325) = 0.290834993
        LowDiscSeq(326) = 0.291433464
        LowDiscSeq(327) = 0.292033657
        LowDiscSeq(328) = 0.292635586
        LowDiscSeq(329) = 0.293239269
        LowDiscSeq(330) = 0.293844719
        LowDiscSeq(331) = 0.294451952
        LowDiscSeq(332) = 0.295060985
        LowDiscSeq(333) = 0.295671833
        LowDiscSeq(334) = 0.296284512
        LowDiscSeq(335) = 0.29689904
        LowDiscSeq(336) = 0.297515433
        LowDiscSeq(337) = 0.298133708
        LowDiscSeq(338) = 0.298753882
        LowDiscSeq(339) = 0.299375974
        LowDiscSeq(340) = 0.3
        LowDiscSeq(341) = 0.30062598
        LowDiscSeq(342) = 0.301253931
        LowDiscSeq(343) = 0.301883872
        LowDiscSeq(344) = 0.302515823
        LowDiscSeq(345) = 0.303149803
        LowDiscSeq(346) = 0.303785831
        LowDiscSeq(347) = 0.304423928
        LowDiscSeq(348) = 0.305064113
        LowDiscSeq(349) = 0.305706408
        LowDiscSeq(350) = 0.306350833
        LowDiscSeq(351) = 0.306997409
        LowDiscSeq(352) = 0.307646159
        LowDiscSeq(353) = 0.308297105
        LowDiscSeq(354) = 0.308950268
        LowDiscSeq(355) = 0.309605672
        LowDiscSeq(356) = 0.31026334
        LowDiscSeq(357) = 0.310923296
        LowDiscSeq(358) = 0.311585563
        LowDiscSeq(359) = 0.312250166
        LowDiscSeq(360) = 0.312917131
        LowDiscSeq(361) = 0.313586481
        LowDiscSeq(362) = 0.314258244
        LowDiscSeq(363) = 0.314932445
        LowDiscSeq(364) = 0.315609111
        LowDiscSeq(365) = 0.316288269
        LowDiscSeq(366) = 0.316969948
        LowDiscSeq(367) = 0.317654175
        LowDiscSeq(368) = 0.318340979
        LowDiscSeq(369) = 0.319030389
        LowDiscSeq(370) = 0.319722436
        LowDiscSeq(371) = 0.32041715
        LowDiscSeq(372) = 0.321114562
        LowDiscSeq(373) = 0.321814703
        LowDiscSeq(374) = 0.322517607
        LowDiscSeq(375) = 0.323223305
        LowDiscSeq(376) = 0.323931831
        LowDiscSeq(377) = 0.324643221
        LowDiscSeq(378) = 0.325357508
        LowDiscSeq(379) = 0.326074729
        LowDiscSeq(380) = 0.326794919
        LowDiscSeq(381) = 0.327518117
        LowDiscSeq(382) = 0.32824436
        LowDiscSeq(383) = 0.328973686
        LowDiscSeq(384) = 0.329706136
        LowDiscSeq(385) = 0.33044175
        LowDiscSeq(386) = 0.33118057
        LowDiscSeq(387) = 0.331922637
        LowDiscSeq(388) = 0.332667995
        LowDiscSeq(389) = 0.333416688
        LowDiscSeq(390) = 0.33416876
        LowDiscSeq(391) = 0.33492426
        LowDiscSeq(392) = 0.335683233
        LowDiscSeq(393) = 0.336445728
        LowDiscSeq(394) = 0.337211794
        LowDiscSeq(395) = 0.337981483
        LowDiscSeq(396) = 0.338754845
        LowDiscSeq(397) = 0.339531935
        LowDiscSeq(398) = 0.340312806
        LowDiscSeq(399) = 0.341097514
        LowDiscSeq(400) = 0.341886117
        LowDiscSeq(401) = 0.342678673
        LowDiscSeq(402) = 0.343475242
        LowDiscSeq(403) = 0.344275885
        LowDiscSeq(404) = 0.345080666
        LowDiscSeq(405) = 0.34588965
        LowDiscSeq(406) = 0.346702903
        LowDiscSeq(407) = 0.347520493
        LowDiscSeq(408) = 0.348342491
        LowDiscSeq(409) = 0.349168969
        LowDiscSeq(410) = 0.35
        LowDiscSeq(411) = 0.350835661
        LowDiscSeq(412) = 0.35167603
        LowDiscSeq(413) = 0.352521188
        LowDiscSeq(414) = 0.353371217
        LowDiscSeq(415) = 0.354226203
        LowDiscSeq(416) = 0.355086233
        LowDiscSeq(417) = 0.355951397
        LowDiscSeq(418) = 0.356821789
        LowDiscSeq(419) = 0.357697505
        LowDiscSeq(420) = 0.358578644
        LowDiscSeq(421) = 0.359465307
        LowDiscSeq(422) = 0.3603576
        LowDiscSeq(423) = 0.361255631
        LowDiscSeq(424) = 0.362159512
        LowDiscSeq(425) = 0.363069361
        LowDiscSeq(426) = 0.363985295
        LowDiscSeq(427) = 0.364907439
        LowDiscSeq(428) = 0.365835921
        LowDiscSeq(429) = 0.366770874
        LowDiscSeq(430) = 0.367712434
        LowDiscSeq(431) = 0.368660745
        LowDiscSeq(432) = 0.369615952
        LowDiscSeq(433) = 0.370578209
        LowDiscSeq(434) = 0.371547674
        LowDiscSeq(435) = 0.372524512
        LowDiscSeq(436) = 0.373508894
        LowDiscSeq(437) = 0.374500996
        LowDiscSeq(438) = 0.375501004
        LowDiscSeq(439) = 0.37650911
        LowDiscSeq(440) = 0.377525513
        LowDiscSeq(441) = 0.378550422
        LowDiscSeq(442) = 0.379584054
        LowDiscSeq(443) = 0.380626636
        LowDiscSeq(444) = 0.381678404
        LowDiscSeq(445) = 0.382739606
        LowDiscSeq(446) = 0.3838105
        LowDiscSeq(447) = 0.384891356
        LowDiscSeq(448) = 0.385982457
        LowDiscSeq(449) = 0.387084102
        LowDiscSeq(450) = 0.388196601
        LowDiscSeq(451) = 0.389320282
        LowDiscSeq(452) = 0.390455488
        LowDiscSeq(453) = 0.391602583
        LowDiscSeq(454) = 0.392761947
        LowDiscSeq(455) = 0.393933983
        LowDiscSeq(456) = 0.395119115
        LowDiscSeq(457) = 0.396317793
        LowDiscSeq(458) = 0.397530492
        LowDiscSeq(459) = 0.398757716
        LowDiscSeq(460) = 0.4
        LowDiscSeq(461) = 0.401257912
        LowDiscSeq(462) = 0.402532057
        LowDiscSeq(463) = 0.40382308
        LowDiscSeq(464) = 0.40513167
        LowDiscSeq(465) = 0.406458565
        LowDiscSeq(466) = 0.407804555
        LowDiscSeq(467) = 0.409170489
        LowDiscSeq(468) = 0.410557281
        LowDiscSeq(469) = 0.411965916
        LowDiscSeq(470) = 0.41339746
        LowDiscSeq(471) = 0.414853068
        LowDiscSeq(472) = 0.416333997
        LowDiscSeq(473) = 0.417841616
        LowDiscSeq(474) = 0.419377423
        LowDiscSeq(475) = 0.420943058
        LowDiscSeq(476) = 0.422540333
        LowDiscSeq(477) = 0.424171246
        LowDiscSeq(478) = 0.425838015
        LowDiscSeq(479) = 0.427543116
        LowDiscSeq(480) = 0.429289322
        LowDiscSeq(481) = 0.431079756
        LowDiscSeq(482) = 0.432917961
        LowDiscSeq(483) = 0.434807976
        LowDiscSeq(484) = 0.436754447
        LowDiscSeq(485) = 0.438762756
        LowDiscSeq(486) = 0.440839202
        LowDiscSeq(487) = 0.442991229
        LowDiscSeq(488) = 0.445227744
        LowDiscSeq(489) = 0.447559558
        LowDiscSeq(490) = 0.45
        LowDiscSeq(491) = 0.452565835
        LowDiscSeq(492) = 0.45527864
        LowDiscSeq(493) = 0.458166999
        LowDiscSeq(494) = 0.461270167
        LowDiscSeq(495) = 0.464644661
        LowDiscSeq(496) = 0.468377223
        LowDiscSeq(497) = 0.472613872
        LowDiscSeq(498) = 0.47763932
        LowDiscSeq(499) = 0.484188612
        ' The middle entry, reached at curve position 50 when the width is 100, scales to the
        ' midpoint of the tails: tails of 0.8 and 1.5 give 1.15.
        LowDiscSeq(500) = 0.5
        LowDiscSeq(501) = 0.515811388
        LowDiscSeq(502) = 0.52236068
        LowDiscSeq(503) = 0.527386128
        LowDiscSeq(504) = 0.531622777
        LowDiscSeq(505) = 0.53354102
        LowDiscSeq(506) = 0.537080992
        LowDiscSeq(507) = 0.540311289
        LowDiscSeq(508) = 0.54330127
        LowDiscSeq(509) = 0.546097722
        LowDiscSeq(510) = 0.548733972
        LowDiscSeq(511) = 0.551234754
        LowDiscSeq(512) = 0.553619026
        LowDiscSeq(513) = 0.555901699
        LowDiscSeq(514) = 0.55809475
        LowDiscSeq(515) = 0.560207973
        LowDiscSeq(516) = 0.562249498
        LowDiscSeq(517) = 0.564226163
        LowDiscSeq(518) = 0.566143783
        LowDiscSeq(519) = 0.568007353
        LowDiscSeq(520) = 0.5698212
        LowDiscSeq(521) = 0.571589105
        LowDiscSeq(522) = 0.573314391
        LowDiscSeq(523) = 0.575
        LowDiscSeq(524) = 0.576648549
        LowDiscSeq(525) = 0.578262379
        LowDiscSeq(526) = 0.579843597
        LowDiscSeq(527) = 0.581394103
        LowDiscSeq(528) = 0.58291562
        LowDiscSeq(529) = 0.584409715
        LowDiscSeq(530) = 0.58587782
        LowDiscSeq(531) = 0.587321246
        LowDiscSeq(532) = 0.589442719
        LowDiscSeq(533) = 0.590829511
        LowDiscSeq(534) = 0.592195445
        LowDiscSeq(535) = 0.593541435
        LowDiscSeq(536) = 0.59486833
        LowDiscSeq(537) = 0.59617692
        LowDiscSeq(538) = 0.597467943
        LowDiscSeq(539) = 0.598742088
        LowDiscSeq(540) = 0.6
        LowDiscSeq(541) = 0.601242284
        LowDiscSeq(542) = 0.602469508
        LowDiscSeq(543) = 0.603682207
        LowDiscSeq(544) = 0.604880885
        LowDiscSeq(545) = 0.606066017
        LowDiscSeq(546) = 0.607238053
        LowDiscSeq(547) = 0.608397417
        LowDiscSeq(548) = 0.609544512
        LowDiscSeq(549) = 0.610679718
        LowDiscSeq(550) = 0.611803399
        LowDiscSeq(551) = 0.612915898
        LowDiscSeq(552) = 0.614017543
        LowDiscSeq(553) = 0.615108644
        LowDiscSeq(554) = 0.6161895
        LowDiscSeq(555) = 0.617260394
        LowDiscSeq(556) = 0.618321596
        LowDiscSeq(557) = 0.619373364
        LowDiscSeq(558) = 0.620415946
        LowDiscSeq(559) = 0.621449578
        LowDiscSeq(560) = 0.622474487
        LowDiscSeq(561) = 0.62349089
        LowDiscSeq(562) = 0.624498996
        LowDiscSeq(563) = 0.625499004
        LowDiscSeq(564) = 0.626491106
        LowDiscSeq(565) = 0.627475488
        LowDiscSeq(566) = 0.628452326
        LowDiscSeq(567) = 0.629421791
        LowDiscSeq(568) = 0.630384048
        LowDiscSeq(569) = 0.631339255
        LowDiscSeq(570) = 0.632287566
        LowDiscSeq(571) = 0.633229126
        LowDiscSeq(572) = 0.634164079
        LowDiscSeq(573) = 0.635092561
        LowDiscSeq(574) = 0.636014705
        LowDiscSeq(575) = 0.636930639
        LowDiscSeq(576) = 0.637840488
        LowDiscSeq(577) = 0.638744369
        LowDiscSeq(578) = 0.6396424
        LowDiscSeq(579) = 0.640534693
        LowDiscSeq(580) = 0.641421356
        LowDiscSeq(581) = 0.642302495
        LowDiscSeq(582) = 0.643178211
        LowDiscSeq(583) = 0.644048603
        LowDiscSeq(584) = 0.644913767
        LowDiscSeq(585) = 0.645773797
        LowDiscSeq(586) = 0.646628783
        LowDiscSeq(587) = 0.647478812
        LowDiscSeq(588) = 0.64832397
        LowDiscSeq(589) = 0.649164339
        LowDiscSeq(590) = 0.65
        LowDiscSeq(591) = 0.650831031
        LowDiscSeq(592) = 0.651657509
        LowDiscSeq(593) = 0.652479507
        LowDiscSeq(594) = 0.653297097
        LowDiscSeq(595) = 0.65411035
        LowDiscSeq(596) = 0.654919334
        LowDiscSeq(597) = 0.655724115
        LowDiscSeq(598) = 0.656524758
        LowDiscSeq(599) = 0.657321327
        LowDiscSeq(600) = 0.658113883
        LowDiscSeq(601) = 0.658902486
        LowDiscSeq(602) = 0.659687194
        LowDiscSeq(603) = 0.660468065
        LowDiscSeq(604) = 0.661245155
        LowDiscSeq(605) = 0.662018517
        LowDiscSeq(606) = 0.662788206
        LowDiscSeq(607) = 0.663554272
        LowDiscSeq(608) = 0.664316767
        LowDiscSeq(609) = 0.66507574
        LowDiscSeq(610) = 0.66583124
        LowDiscSeq(611) = 0.666583312
        LowDiscSeq(612) = 0.667332005
        LowDiscSeq(613) = 0.668077363
        LowDiscSeq(614) = 0.66881943
        LowDiscSeq(615) = 0.66955825
        LowDiscSeq(616) = 0.670293864
        LowDiscSeq(617) = 0.671026314
        LowDiscSeq(618) = 0.67175564
        LowDiscSeq(619) = 0.672481883
        LowDiscSeq(620) = 0.673205081
        LowDiscSeq(621) = 0.673925271
        LowDiscSeq(622) = 0.674642492
        LowDiscSeq(623) = 0.675356779
        LowDiscSeq(624) = 0.676068169
        LowDiscSeq(625) = 0.676776695
        LowDiscSeq(626) = 0.677482393
        LowDiscSeq(627) = 0.678185297
        LowDiscSeq(628) = 0.678885438
        LowDiscSeq(629) = 0.67958285
        LowDiscSeq(630) = 0.680277564
        LowDiscSeq(631) = 0.680969611
        LowDiscSeq(632) = 0.681659021
        LowDiscSeq(633) = 0.682345825
        LowDiscSeq(634) = 0.683030052
        LowDiscSeq(635) = 0.683711731
        LowDiscSeq(636) = 0.684390889
        LowDiscSeq(637) = 0.685067555
        LowDiscSeq(638) = 0.685741756
        LowDiscSeq(639) = 0.686413519
        LowDiscSeq(640) = 0.687082869
        LowDiscSeq(641) = 0.687749834
        LowDiscSeq(642) = 0.688414437
        LowDiscSeq(643) = 0.689076704
        LowDiscSeq(644) = 0.68973666
        LowDiscSeq(645) = 0.690394328
        LowDiscSeq(646) = 0.691049732
        LowDiscSeq(647) = 0.691702895
        LowDiscSeq(648) = 0.692353841
        LowDiscSeq(649) = 0.693002591
        LowDiscSeq(650) = 0.693649167
        LowDiscSeq(651) = 0.694293592
        LowDiscSeq(652) = 0.694935887
        LowDiscSeq(653) = 0.695576072
        LowDiscSeq(654) = 0.696214169
        LowDiscSeq(655) = 0.696850197
        LowDiscSeq(656) = 0.697484177
        LowDiscSeq(657) = 0.698116128
        LowDiscSeq(658) = 0.698746069
        LowDiscSeq(659) = 0.69937402
        LowDiscSeq(660) = 0.7
        LowDiscSeq(661) = 0.700624026
        LowDiscSeq(662) = 0.701246118
        LowDiscSeq(663) = 0.701866292
        LowDiscSeq(664) = 0.702484567
        LowDiscSeq(665) = 0.70310096
        LowDiscSeq(666) = 0.703715488
        LowDiscSeq(667) = 0.704328167
        LowDiscSeq(668) = 0.704939015
        LowDiscSeq(669) = 0.705548048
        LowDiscSeq(670) = 0.706155281
        LowDiscSeq(671) = 0.706760731
        LowDiscSeq(672) = 0.707364414
        LowDiscSeq(673) = 0.707966343
        LowDiscSeq(674) = 0.708566536
        LowDiscSeq(675) = 0.709165007
        LowDiscSeq(676) = 0.70976177
        LowDiscSeq(677) = 0.71035684
        LowDiscSeq(678) = 0.710950231
        LowDiscSeq(679) = 0.711541958
        LowDiscSeq(680) = 0.712132034
        LowDiscSeq(681) = 0.712720474
        LowDiscSeq(682) = 0.71330729
        LowDiscSeq(683) = 0.713892496
        LowDiscSeq(684) = 0.714476106
        LowDiscSeq(685) = 0.715058132
        LowDiscSeq(686) = 0.715638587
        LowDiscSeq(687) = 0.716217483
        LowDiscSeq(688) = 0.716794834
        LowDiscSeq(689) = 0.717370651
        LowDiscSeq(690) = 0.717944947
        LowDiscSeq(691) = 0.718517734
        LowDiscSeq(692) = 0.719089023
        LowDiscSeq(693) = 0.719658826
        LowDiscSeq(694) = 0.720227155
        LowDiscSeq(695) = 0.720794022
        LowDiscSeq(696) = 0.721359436
        LowDiscSeq(697) = 0.72192341
        LowDiscSeq(698) = 0.722485955
        LowDiscSeq(699) = 0.72304708
        LowDiscSeq(700) = 0.723606798
        LowDiscSeq(701) = 0.724165118
        LowDiscSeq(702) = 0.724722051
        LowDiscSeq(703) = 0.725277607
        LowDiscSeq(704) = 0.725831796
        LowDiscSeq(705) = 0.726384628
        LowDiscSeq(706) = 0.726936114
        LowDiscSeq(707) = 0.727486263
        LowDiscSeq(708) = 0.728035085
        LowDiscSeq(709) = 0.728582589
        LowDiscSeq(710) = 0.729128785
        LowDiscSeq(711) = 0.729673682
        LowDiscSeq(712) = 0.730217289
        LowDiscSeq(713) = 0.730759615
        LowDiscSeq(714) = 0.73130067
        LowDiscSeq(715) = 0.731840462
        LowDiscSeq(716) = 0.732379001
        LowDiscSeq(717) = 0.732916294
        LowDiscSeq(718) = 0.733452351
        LowDiscSeq(719) = 0.733987179
        LowDiscSeq(720) = 0.734520788
        LowDiscSeq(721) = 0.735053185
        LowDiscSeq(722) = 0.73558438
        LowDiscSeq(723) = 0.736114379
        LowDiscSeq(724) = 0.736643191
        LowDiscSeq(725) = 0.737170825
        LowDiscSeq(726) = 0.737697286
        LowDiscSeq(727) = 0.738222585
        LowDiscSeq(728) = 0.738746728
        LowDiscSeq(729) = 0.739269722
        LowDiscSeq(730) = 0.739791576
        LowDiscSeq(731) = 0.740312297
        LowDiscSeq(732) = 0.740831892
        LowDiscSeq(733) = 0.741350368
        LowDiscSeq(734) = 0.741867732
        LowDiscSeq(735) = 0.742383993
        LowDiscSeq(736) = 0.742899156
        LowDiscSeq(737) = 0.743413229
        LowDiscSeq(738) = 0.743926218
        LowDiscSeq(739) = 0.744438131
        LowDiscSeq(740) = 0.744948974
        LowDiscSeq(741) = 0.745458754
        LowDiscSeq(742) = 0.745967478
        LowDiscSeq(743) = 0.746475151
        LowDiscSeq(744) = 0.746981781
        LowDiscSeq(745) = 0.747487373
        LowDiscSeq(746) = 0.747991935
        LowDiscSeq(747) = 0.748495473
        LowDiscSeq(748) = 0.748997992
        LowDiscSeq(749) = 0.749499499
        LowDiscSeq(750) = 0.75
        LowDiscSeq(751) = 0.750500501
        LowDiscSeq(752) = 0.751002008
        LowDiscSeq(753) = 0.751504527
        LowDiscSeq(754) = 0.752008065
        LowDiscSeq(755) = 0.752512627
        LowDiscSeq(756) = 0.753018219
        LowDiscSeq(757) = 0.753524849
        LowDiscSeq(758) = 0.754032522
        LowDiscSeq(759) = 0.754541246
        LowDiscSeq(760) = 0.755051026
        LowDiscSeq(761) = 0.755561869
        LowDiscSeq(762) = 0.756073782
        LowDiscSeq(763) = 0.756586771
        LowDiscSeq(764) = 0.757100844
        LowDiscSeq(765) = 0.757616007
        LowDiscSeq(766) = 0.758132268
        LowDiscSeq(767) = 0.758649632
        LowDiscSeq(768) = 0.759168108
        LowDiscSeq(769) = 0.759687703
        LowDiscSeq(770) = 0.760208424
        LowDiscSeq(771) = 0.760730278
        LowDiscSeq(772) = 0.761253272
        LowDiscSeq(773) = 0.761777415
        LowDiscSeq(774) = 0.762302714
        LowDiscSeq(775) = 0.762829175
        LowDiscSeq(776) = 0.763356809
        LowDiscSeq(777) = 0.763885621
        LowDiscSeq(778) = 0.76441562
        LowDiscSeq(779) = 0.764946815
        LowDiscSeq(780) = 0.765479212
        LowDiscSeq(781) = 0.766012821
        LowDiscSeq(782) = 0.766547649
        LowDiscSeq(783) = 0.767083706
        LowDiscSeq(784) = 0.767620999
        LowDiscSeq(785) = 0.768159538
        LowDiscSeq(786) = 0.76869933
        LowDiscSeq(787) = 0.769240385
        LowDiscSeq(788) = 0.769782711
        LowDiscSeq(789) = 0.770326318
        LowDiscSeq(790) = 0.770871215
        LowDiscSeq(791) = 0.771417411
        LowDiscSeq(792) = 0.771964915
        LowDiscSeq(793) = 0.772513737
        LowDiscSeq(794) = 0.773063886
        LowDiscSeq(795) = 0.773615372
        LowDiscSeq(796) = 0.774168204
        LowDiscSeq(797) = 0.774722393
        LowDiscSeq(798) = 0.775277949
        LowDiscSeq(799) = 0.775834882
        LowDiscSeq(800) = 0.776393202
        LowDiscSeq(801) = 0.77695292
        LowDiscSeq(802) = 0.777514045
        LowDiscSeq(803) = 0.77807659
        LowDiscSeq(804) = 0.778640564
        LowDiscSeq(805) = 0.779205978
        LowDiscSeq(806) = 0.779772845
        LowDiscSeq(807) = 0.780341174
        LowDiscSeq(808) = 0.780910977
        LowDiscSeq(809) = 0.781482266
        LowDiscSeq(810) = 0.782055053
        LowDiscSeq(811) = 0.782629349
        LowDiscSeq(812) = 0.783205166
        LowDiscSeq(813) = 0.783782517
        LowDiscSeq(814) = 0.784361413
        LowDiscSeq(815) = 0.784941868
        LowDiscSeq(816) = 0.785523894
        LowDiscSeq(817) = 0.786107504
        LowDiscSeq(818) = 0.78669271
        LowDiscSeq(819) = 0.787279526
        LowDiscSeq(820) = 0.787867966
        LowDiscSeq(821) = 0.788458042
        LowDiscSeq(822) = 0.789049769
        LowDiscSeq(823) = 0.78964316
        LowDiscSeq(824) = 0.79023823
        LowDiscSeq(825) = 0.790834993
        LowDiscSeq(826) = 0.791433464
        LowDiscSeq(827) = 0.792033657
        LowDiscSeq(828) = 0.792635586
        LowDiscSeq(829) = 0.793239269
        LowDiscSeq(830) = 0.793844719
        LowDiscSeq(831) = 0.794451952
        LowDiscSeq(832) = 0.795060985
        LowDiscSeq(833) = 0.795671833
        LowDiscSeq(834) = 0.796284512
        LowDiscSeq(835) = 0.79689904
        LowDiscSeq(836) = 0.797515433
        LowDiscSeq(837) = 0.798133708
        LowDiscSeq(838) = 0.798753882
        LowDiscSeq(839) = 0.799375974
        LowDiscSeq(840) = 0.8
        LowDiscSeq(841) = 0.80062598
        LowDiscSeq(842) = 0.801253931
        LowDiscSeq(843) = 0.801883872
        LowDiscSeq(844) = 0.802515823
        LowDiscSeq(845) = 0.803149803
        LowDiscSeq(846) = 0.803785831
        LowDiscSeq(847) = 0.804423928
        LowDiscSeq(848) = 0.805064113
        LowDiscSeq(849) = 0.805706408
        LowDiscSeq(850) = 0.806350833
        LowDiscSeq(851) = 0.806997409
        LowDiscSeq(852) = 0.807646159
        LowDiscSeq(853) = 0.808297105
        LowDiscSeq(854) = 0.808950268
        LowDiscSeq(855) = 0.809605672
        LowDiscSeq(856) = 0.81026334
        LowDiscSeq(857) = 0.810923296
        LowDiscSeq(858) = 0.811585563
        LowDiscSeq(859) = 0.812250166
        LowDiscSeq(860) = 0.812917131
        LowDiscSeq(861) = 0.813586481
        LowDiscSeq(862) = 0.814258244
        LowDiscSeq(863) = 0.814932445
        LowDiscSeq(864) = 0.815609111
        LowDiscSeq(865) = 0.816288269
        LowDiscSeq(866) = 0.816969948
        LowDiscSeq(867) = 0.817654175
        LowDiscSeq(868) = 0.818340979
        LowDiscSeq(869) = 0.819030389
        LowDiscSeq(870) = 0.819722436
        LowDiscSeq(871) = 0.82041715
        LowDiscSeq(872) = 0.821114562
        LowDiscSeq(873) = 0.821814703
        LowDiscSeq(874) = 0.822517607
        LowDiscSeq(875) = 0.823223305
        LowDiscSeq(876) = 0.823931831
        LowDiscSeq(877) = 0.824643221
        LowDiscSeq(878) = 0.825357508
        LowDiscSeq(879) = 0.826074729
        LowDiscSeq(880) = 0.826794919
        LowDiscSeq(881) = 0.827518117
        LowDiscSeq(882) = 0.82824436
        LowDiscSeq(883) = 0.828973686
        LowDiscSeq(884) = 0.829706136
        LowDiscSeq(885) = 0.83044175
        LowDiscSeq(886) = 0.83118057
        LowDiscSeq(887) = 0.831922637
        LowDiscSeq(888) = 0.832667995
        LowDiscSeq(889) = 0.833416688
        LowDiscSeq(890) = 0.83416876
        LowDiscSeq(891) = 0.83492426
        LowDiscSeq(892) = 0.835683233
        LowDiscSeq(893) = 0.836445728
        LowDiscSeq(894) = 0.837211794
        LowDiscSeq(895) = 0.837981483
        LowDiscSeq(896) = 0.838754845
        LowDiscSeq(897) = 0.839531935
        LowDiscSeq(898) = 0.840312806
        LowDiscSeq(899) = 0.841097514
        LowDiscSeq(900) = 0.841886117
        LowDiscSeq(901) = 0.842678673
        LowDiscSeq(902) = 0.843475242
        LowDiscSeq(903) = 0.844275885
        LowDiscSeq(904) = 0.845080666
        LowDiscSeq(905) = 0.84588965
        LowDiscSeq(906) = 0.846702903
        LowDiscSeq(907) = 0.847520493
        LowDiscSeq(908) = 0.848342491
        LowDiscSeq(909) = 0.849168969
        LowDiscSeq(910) = 0.85
        LowDiscSeq(911) = 0.850835661
        LowDiscSeq(912) = 0.85167603
        LowDiscSeq(913) = 0.852521188
        LowDiscSeq(914) = 0.853371217
        LowDiscSeq(915) = 0.854226203
        LowDiscSeq(916) = 0.855086233
        LowDiscSeq(917) = 0.855951397
        LowDiscSeq(918) = 0.856821789
        LowDiscSeq(919) = 0.857697505
        LowDiscSeq(920) = 0.858578644
        LowDiscSeq(921) = 0.859465307
        LowDiscSeq(922) = 0.8603576
        LowDiscSeq(923) = 0.861255631
        LowDiscSeq(924) = 0.862159512
        LowDiscSeq(925) = 0.863069361
        LowDiscSeq(926) = 0.863985295
        LowDiscSeq(927) = 0.864907439
        LowDiscSeq(928) = 0.865835921
        LowDiscSeq(929) = 0.866770874
        LowDiscSeq(930) = 0.867712434
        LowDiscSeq(931) = 0.868660745
        LowDiscSeq(932) = 0.869615952
        LowDiscSeq(933) = 0.870578209
        LowDiscSeq(934) = 0.871547674
        LowDiscSeq(935) = 0.872524512
        LowDiscSeq(936) = 0.873508894
        LowDiscSeq(937) = 0.874500996
        LowDiscSeq(938) = 0.875501004
        LowDiscSeq(939) = 0.87650911
        LowDiscSeq(940) = 0.877525513
        LowDiscSeq(941) = 0.878550422
        LowDiscSeq(942) = 0.879584054
        LowDiscSeq(943) = 0.880626636
        LowDiscSeq(944) = 0.881678404
        LowDiscSeq(945) = 0.882739606
        LowDiscSeq(946) = 0.8838105
        LowDiscSeq(947) = 0.884891356
        LowDiscSeq(948) = 0.885982457
        LowDiscSeq(949) = 0.887084102
        LowDiscSeq(950) = 0.888196601
        LowDiscSeq(951) = 0.889320282
        LowDiscSeq(952) = 0.890455488
        LowDiscSeq(953) = 0.891602583
        LowDiscSeq(954) = 0.892761947
        LowDiscSeq(955) = 0.893933983
        LowDiscSeq(956) = 0.895119115
        LowDiscSeq(957) = 0.896317793
        LowDiscSeq(958) = 0.897530492
        LowDiscSeq(959) = 0.898757716
        LowDiscSeq(960) = 0.9
        LowDiscSeq(961) = 0.901257912
        LowDiscSeq(962) = 0.902532057
        LowDiscSeq(963) = 0.90382308
        LowDiscSeq(964) = 0.90513167
        LowDiscSeq(965) = 0.906458565
        LowDiscSeq(966) = 0.907804555
        LowDiscSeq(967) = 0.909170489
        LowDiscSeq(968) = 0.910557281
        LowDiscSeq(969) = 0.911965916
        LowDiscSeq(970) = 0.91339746
        LowDiscSeq(971) = 0.914853068
        LowDiscSeq(972) = 0.916333997
        LowDiscSeq(973) = 0.917841616
        LowDiscSeq(974) = 0.919377423
        LowDiscSeq(975) = 0.920943058
        LowDiscSeq(976) = 0.922540333
        LowDiscSeq(977) = 0.924171246
        LowDiscSeq(978) = 0.925838015
        LowDiscSeq(979) = 0.927543116
        LowDiscSeq(980) = 0.929289322
        LowDiscSeq(981) = 0.931079756
        LowDiscSeq(982) = 0.932917961
        LowDiscSeq(983) = 0.934807976
        LowDiscSeq(984) = 0.936754447
        LowDiscSeq(985) = 0.938762756
        LowDiscSeq(986) = 0.940839202
        LowDiscSeq(987) = 0.942991229
        LowDiscSeq(988) = 0.945227744
        LowDiscSeq(989) = 0.947559558
        ' Read by curve position 99 at width 100, giving LeftTail plus 0.95 of the span.
        LowDiscSeq(990) = 0.95
        LowDiscSeq(991) = 0.952565835
        LowDiscSeq(992) = 0.95527864
        LowDiscSeq(993) = 0.958166999
        LowDiscSeq(994) = 0.961270167
        LowDiscSeq(995) = 0.964644661
        LowDiscSeq(996) = 0.968377223
        LowDiscSeq(997) = 0.972613872
        LowDiscSeq(998) = 0.97763932
        LowDiscSeq(999) = 0.984188612
        ' The last entry scales exactly to RightTail; a curve position equal to the width always
        ' reads it.
        LowDiscSeq(1000) = 1

        ' Indexes 0 to the width; the first loop below fills them all.
        ReDim DistributionCurve(WidthOfDistribution)
        For LoopOne = 0 To WidthOfDistribution
            ' Maps a curve position onto a table index in proportion to the width. With width 100,
            ' position 37 reads entry Int(37 * 1000 / 100) = 370; with width 300, position 1 reads
            ' Int(3.33) = 3. A width above 1000 makes neighbouring positions share entries, and a
            ' width of 0 divides by zero.
            ProbabilityFactor = Int((LoopOne * max_distribution_resolution) / WidthOfDistribution)
            DistributionCurve(LoopOne) = LowDiscSeq(ProbabilityFactor)

        Next
        ' Span of the factor range. A right tail below the left one makes the span negative and
        ' reverses the curve.
        ProbRange = RightTail - LeftTail
        For LoopOne = 0 To WidthOfDistribution
            ' Fraction f becomes LeftTail + f * (RightTail - LeftTail), so 0 gives LeftTail and 1
            ' gives RightTail.
            DistributionCurve(LoopOne) = LeftTail + (DistributionCurve(LoopOne) * ProbRange)

        Next

    End Sub
    ''' <summary>
    ''' Uses the same two steps as the double pyramid builder with its own 1001-entry table, which
    ''' also runs from 0 at index 0 through 0.5 at index 500 to 1 at index 1000. Positions read the
    ''' table in proportion to the width, and each fraction is mapped onto the tail span. Only the
    ''' table values differ, so only the spacing of the factors between the tails changes.
    ''' </summary>
    Public Sub CreatePeakDistribution(ByVal WidthOfDistribution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)
        'Low discrepancy pyramidal 85:15 probability distribution function

        Dim LoopOne As Long
        Dim ProbabilityFactor As Double
        ' 1001 slots, indexes 0 to max_distribution_resolution.
        Dim LowDiscSeq(max_distribution_resolution) As Double

        Dim ProbRange As Double

        ' Entry 0 maps to LeftTail; ApplyDistributions never reaches curve position 0.
        LowDiscSeq(0) = 0
        LowDiscSeq(1) = 0.02236068
        LowDiscSeq(2) = 0.031622777
        LowDiscSeq(3) = 0.038729833
        LowDiscSeq(4) = 0.04472136
        LowDiscSeq(5) = 0.05
        LowDiscSeq(6) = 0.054772256
        LowDiscSeq(7) = 0.059160798
        LowDiscSeq(8) = 0.063245553
        LowDiscSeq(9) = 0.067082039
        ' First entry the simulation uses at width 100, through curve position 1, giving LeftTail
        ' plus about 0.0707 of the span.
        LowDiscSeq(10) = 0.070710678
        LowDiscSeq(11) = 0.074161985
        LowDiscSeq(12) = 0.077459667
        LowDiscSeq(13) = 0.080622577
        LowDiscSeq(14) = 0.083666003
        LowDiscSeq(15) = 0.08660254
        LowDiscSeq(16) = 0.089442719
        LowDiscSeq(17) = 0.092195445
        LowDiscSeq(18) = 0.09486833
        LowDiscSeq(19) = 0.097467943
        LowDiscSeq(20) = 0.1
        LowDiscSeq(21) = 0.102469508
        LowDiscSeq(22) = 0.104880885
        LowDiscSeq(23) = 0.107238053
        LowDiscSeq(24) = 0.109544512
        LowDiscSeq(25) = 0.111803399
        LowDiscSeq(26) = 0.114017543
        LowDiscSeq(27) = 0.1161895
        LowDiscSeq(28) = 0.118321596
        LowDiscSeq(29) = 0.120415946
        LowDiscSeq(30) = 0.122474487
        LowDiscSeq(31) = 0.124498996
        LowDiscSeq(32) = 0.126491106
        LowDiscSeq(33) = 0.128452326
        LowDiscSeq(34) = 0.130384048
        LowDiscSeq(35) = 0.132287566
        LowDiscSeq(36) = 0.134164079
        LowDiscSeq(37) = 0.136014705
        LowDiscSeq(38) = 0.137840488
        LowDiscSeq(39) = 0.1396424
        LowDiscSeq(40) = 0.141421356
        LowDiscSeq(41) = 0.143178211
        LowDiscSeq(42) = 0.144913767
        LowDiscSeq(43) = 0.146628783
        LowDiscSeq(44) = 0.14832397
        LowDiscSeq(45) = 0.15
        LowDiscSeq(46) = 0.151657509
        LowDiscSeq(47) = 0.153297097
        LowDiscSeq(48) = 0.154919334
        LowDiscSeq(49) = 0.156524758
        LowDiscSeq(50) = 0.158113883
        LowDiscSeq(51) = 0.159687194
        LowDiscSeq(52) = 0.161245155
        LowDiscSeq(53) = 0.162788206
        LowDiscSeq(54) = 0.164316767
        LowDiscSeq(55) = 0.16583124
        LowDiscSeq(56) = 0.167332005
        LowDiscSeq(57) = 0.16881943
        LowDiscSeq(58) = 0.170293864
        LowDiscSeq(59) = 0.17175564
        LowDiscSeq(60) = 0.173205081
        LowDiscSeq(61) = 0.174642492
        LowDiscSeq(62) = 0.176068169
        LowDiscSeq(63) = 0.177482393
        LowDiscSeq(64) = 0.178885438
        LowDiscSeq(65) = 0.180277564
        LowDiscSeq(66) = 0.181659021
        LowDiscSeq(67) = 0.183030052
        LowDiscSeq(68) = 0.184390889
        LowDiscSeq(69) = 0.185741756
        LowDiscSeq(70) = 0.187082869
        LowDiscSeq(71) = 0.188414437
        LowDiscSeq(72) = 0.18973666
        LowDiscSeq(73) = 0.191049732
        LowDiscSeq(74) = 0.192353841
        LowDiscSeq(75) = 0.193649167
        LowDiscSeq(76) = 0.194935887
        LowDiscSeq(77) = 0.196214169
        LowDiscSeq(78) = 0.197484177
        LowDiscSeq(79) = 0.198746069
        LowDiscSeq(80) = 0.2
        LowDiscSeq(81) = 0.201246118
        LowDiscSeq(82) = 0.202484567
        LowDiscSeq(83) = 0.203715488
        LowDiscSeq(84) = 0.204939015
        LowDiscSeq(85) = 0.206155281
        LowDiscSeq(86) = 0.207364414
        LowDiscSeq(87) = 0.208566536
        LowDiscSeq(88) = 0.20976177
        LowDiscSeq(89) = 0.210950231
        LowDiscSeq(90) = 0.212132034
        LowDiscSeq(91) = 0.21330729
        LowDiscSeq(92) = 0.214476106
        LowDiscSeq(93) = 0.215638587
        LowDiscSeq(94) = 0.216794834
        LowDiscSeq(95) = 0.217944947
        LowDiscSeq(96) = 0.219089023
        LowDiscSeq(97) = 0.220227155
        LowDiscSeq(98) = 0.221359436
        LowDiscSeq(99) = 0.222485955
        LowDiscSeq(100) = 0.223606798
        LowDiscSeq(101) = 0.224722051
        LowDiscSeq(102) = 0.225831796
        LowDiscSeq(103) = 0.226936114
        LowDiscSeq(104) = 0.228035085
        LowDiscSeq(105) = 0.229128785
        LowDiscSeq(106) = 0.230217289
        LowDiscSeq(107) = 0.23130067
        LowDiscSeq(108) = 0.232379001
        LowDiscSeq(109) = 0.233452351
        LowDiscSeq(110) = 0.234520788
        LowDiscSeq(111) = 0.23558438
        LowDiscSeq(112) = 0.236643191
        LowDiscSeq(113) = 0.237697286
        LowDiscSeq(114) = 0.238746728
        LowDiscSeq(115) = 0.239791576
        LowDiscSeq(116) = 0.240831892
        LowDiscSeq(117) = 0.241867732
        LowDiscSeq(118) = 0.242899156
        LowDiscSeq(119) = 0.243926218
        LowDiscSeq(120) = 0.244948974
        LowDiscSeq(121) = 0.245967478
        LowDiscSeq(122) = 0.246981781
        LowDiscSeq(123) = 0.247991935
        LowDiscSeq(124) = 0.248997992
        LowDiscSeq(125) = 0.25
        LowDiscSeq(126) = 0.250998008
        LowDiscSeq(127) = 0.251992063
        LowDiscSeq(128) = 0.252982213
        LowDiscSeq(129) = 0.253968502
        LowDiscSeq(130) = 0.254950976
        LowDiscSeq(131) = 0.255929678
        LowDiscSeq(132) = 0.256904652
        LowDiscSeq(133) = 0.257875939
        LowDiscSeq(134) = 0.258843582
        LowDiscSeq(135) = 0.259807621
        LowDiscSeq(136) = 0.260768096
        LowDiscSeq(137) = 0.261725047
        LowDiscSeq(138) = 0.262678511
        LowDiscSeq(139) = 0.263628527
        LowDiscSeq(140) = 0.264575131
        LowDiscSeq(141) = 0.265518361
        LowDiscSeq(142) = 0.266458252
        LowDiscSeq(143) = 0.267394839
        LowDiscSeq(144) = 0.268328157
        LowDiscSeq(145) = 0.26925824
        LowDiscSeq(146) = 0.270185122
        LowDiscSeq(147) = 0.271108834
        LowDiscSeq(148) = 0.27202941
        LowDiscSeq(149) = 0.272946881
        LowDiscSeq(150) = 0.273861279
        LowDiscSeq(151) = 0.274772633
        LowDiscSeq(152) = 0.275680975
        LowDiscSeq(153) = 0.276586334
        LowDiscSeq(154) = 0.277488739
        LowDiscSeq(155) = 0.278388218
        LowDiscSeq(156) = 0.279284801
        LowDiscSeq(157) = 0.280178515
        LowDiscSeq(158) = 0.281069386
        LowDiscSeq(159) = 0.281957444
        LowDiscSeq(160) = 0.282842712
        LowDiscSeq(161) = 0.283725219
        LowDiscSeq(162) = 0.284604989
        LowDiscSeq(163) = 0.285482048
        LowDiscSeq(164) = 0.286356421
        LowDiscSeq(165) = 0.287228132
        LowDiscSeq(166) = 0.288097206
        LowDiscSeq(167) = 0.288963666
        LowDiscSeq(168) = 0.289827535
        LowDiscSeq(169) = 0.290688837
        LowDiscSeq(170) = 0.291547595
        LowDiscSeq(171) = 0.29240383
        LowDiscSeq(172) = 0.293257566
        LowDiscSeq(173) = 0.294108823
        LowDiscSeq(174) = 0.294957624
        LowDiscSeq(175) = 0.295803989
        LowDiscSeq(176) = 0.296647939
        LowDiscSeq(177) = 0.297489496
        LowDiscSeq(178) = 0.298328678
        LowDiscSeq(179) = 0.299165506
        LowDiscSeq(180) = 0.3
        LowDiscSeq(181) = 0.300832179
        LowDiscSeq(182) = 0.301662063
        LowDiscSeq(183) = 0.302489669
        LowDiscSeq(184) = 0.303315018
        LowDiscSeq(185) = 0.304138127
        LowDiscSeq(186) = 0.304959014
        LowDiscSeq(187) = 0.305777697
        LowDiscSeq(188) = 0.306594194
        LowDiscSeq(189) = 0.307408523
        LowDiscSeq(190) = 0.3082207
        LowDiscSeq(191) = 0.309030743
        LowDiscSeq(192) = 0.309838668
        LowDiscSeq(193) = 0.310644491
        LowDiscSeq(194) = 0.31144823
        LowDiscSeq(195) = 0.3122499
        LowDiscSeq(196) = 0.313049517
        LowDiscSeq(197) = 0.313847097
        LowDiscSeq(198) = 0.314642654
        LowDiscSeq(199) = 0.315436206
        LowDiscSeq(200) = 0.316227766
        LowDiscSeq(201) = 0.31701735
        LowDiscSeq(202) = 0.317804972
        LowDiscSeq(203) = 0.318590646
        LowDiscSeq(204) = 0.319374388
        LowDiscSeq(205) = 0.320156212
        LowDiscSeq(206) = 0.320936131
        LowDiscSeq(207) = 0.321714159
        LowDiscSeq(208) = 0.32249031
        LowDiscSeq(209) = 0.323264598
        LowDiscSeq(210) = 0.324037035
        LowDiscSeq(211) = 0.324807635
        LowDiscSeq(212) = 0.325576412
        LowDiscSeq(213) = 0.326343377
        LowDiscSeq(214) = 0.327108545
        LowDiscSeq(215) = 0.327871926
        LowDiscSeq(216) = 0.328633535
        LowDiscSeq(217) = 0.329393382
        LowDiscSeq(218) = 0.33015148
        LowDiscSeq(219) = 0.330907842
        LowDiscSeq(220) = 0.331662479
        LowDiscSeq(221) = 0.332415403
        LowDiscSeq(222) = 0.333166625
        LowDiscSeq(223) = 0.333916157
        LowDiscSeq(224) = 0.334664011
        LowDiscSeq(225) = 0.335410197
        LowDiscSeq(226) = 0.336154726
        LowDiscSeq(227) = 0.336897611
        LowDiscSeq(228) = 0.33763886
        LowDiscSeq(229) = 0.338378486
        LowDiscSeq(230) = 0.339116499
        LowDiscSeq(231) = 0.339852909
        LowDiscSeq(232) = 0.340587727
        LowDiscSeq(233) = 0.341320963
        LowDiscSeq(234) = 0.342052628
        LowDiscSeq(235) = 0.34278273
        LowDiscSeq(236) = 0.343511281
        LowDiscSeq(237) = 0.34423829
        LowDiscSeq(238) = 0.344963766
        LowDiscSeq(239) = 0.34568772
        LowDiscSeq(240) = 0.346410162
        LowDiscSeq(241) = 0.347131099
        LowDiscSeq(242) = 0.347850543
        LowDiscSeq(243) = 0.348568501
        LowDiscSeq(244) = 0.349284984
        LowDiscSeq(245) = 0.35
        LowDiscSeq(246) = 0.350713558
        LowDiscSeq(247) = 0.351425668
        LowDiscSeq(248) = 0.352136337
        LowDiscSeq(249) = 0.352845575
        LowDiscSeq(250) = 0.353553391
        LowDiscSeq(251) = 0.354259792
        LowDiscSeq(252) = 0.354964787
        LowDiscSeq(253) = 0.355668385
        LowDiscSeq(254) = 0.356370594
        LowDiscSeq(255) = 0.357071421
        LowDiscSeq(256) = 0.357770876
        LowDiscSeq(257) = 0.358468967
        LowDiscSeq(258) = 0.3591657
        LowDiscSeq(259) = 0.359861084
        LowDiscSeq(260) = 0.360555128
        LowDiscSeq(261) = 0.361247837
        LowDiscSeq(262) = 0.361939221
        LowDiscSeq(263) = 0.362629287
        LowDiscSeq(264) = 0.363318042
        LowDiscSeq(265) = 0.364005494
        LowDiscSeq(266) = 0.364691651
        LowDiscSeq(267) = 0.365376518
        LowDiscSeq(268) = 0.366060104
        LowDiscSeq(269) = 0.366742416
        LowDiscSeq(270) = 0.367423461
        LowDiscSeq(271) = 0.368103246
        LowDiscSeq(272) = 0.368781778
        LowDiscSeq(273) = 0.369459064
        LowDiscSeq(274) = 0.37013511
        LowDiscSeq(275) = 0.370809924
        LowDiscSeq(276) = 0.371483512
        LowDiscSeq(277) = 0.372155881
        LowDiscSeq(278) = 0.372827038
        LowDiscSeq(279) = 0.373496988
        LowDiscSeq(280) = 0.374165739
        LowDiscSeq(281) = 0.374833296
        LowDiscSeq(282) = 0.375499667
        LowDiscSeq(283) = 0.376164857
        LowDiscSeq(284) = 0.376828874
        LowDiscSeq(285) = 0.377491722
        LowDiscSeq(286) = 0.378153408
        LowDiscSeq(287) = 0.378813938
        LowDiscSeq(288) = 0.379473319
        LowDiscSeq(289) = 0.380131556
        LowDiscSeq(290) = 0.380788655
        LowDiscSeq(291) = 0.381444622
        LowDiscSeq(292) = 0.382099463
        LowDiscSeq(293) = 0.382753184
        LowDiscSeq(294) = 0.38340579
        LowDiscSeq(295) = 0.384057287
        LowDiscSeq(296) = 0.384707681
        LowDiscSeq(297) = 0.385356977
        LowDiscSeq(298) = 0.386005181
        LowDiscSeq(299) = 0.386652299
        LowDiscSeq(300) = 0.387298335
        LowDiscSeq(301) = 0.387943295
        LowDiscSeq(302) = 0.388587185
        LowDiscSeq(303) = 0.389230009
        LowDiscSeq(304) = 0.389871774
        LowDiscSeq(305) = 0.390512484
        LowDiscSeq(306) = 0.391152144
        LowDiscSeq(307) = 0.39179076
        LowDiscSeq(308) = 0.392428337
        LowDiscSeq(309) = 0.39306488
        LowDiscSeq(310) = 0.393700394
        LowDiscSeq(311) = 0.394334883
        LowDiscSeq(312) = 0.394968353
        LowDiscSeq(313) = 0.395600809
        LowDiscSeq(314) = 0.396232255
        LowDiscSeq(315) = 0.396862697
        LowDiscSeq(316) = 0.397492138
        LowDiscSeq(317) = 0.398120585
        LowDiscSeq(318) = 0.398748041
        LowDiscSeq(319) = 0.399374511
        LowDiscSeq(320) = 0.4
        LowDiscSeq(321) = 0.400624512
        LowDiscSeq(322) = 0.401248053
        LowDiscSeq(323) = 0.401870626
        LowDiscSeq(324) = 0.402492236
        LowDiscSeq(325) = 0.403112887
        LowDiscSeq(326) = 0.403732585
        LowDiscSeq(327) = 0.404351332
        LowDiscSeq(328) = 0.404969135
        LowDiscSeq(329) = 0.405585996
        LowDiscSeq(330) = 0.40620192
        LowDiscSeq(331) = 0.406816912
        LowDiscSeq(332) = 0.407430976
        LowDiscSeq(333) = 0.408044115
        LowDiscSeq(334) = 0.408656335
        LowDiscSeq(335) = 0.409267639
        LowDiscSeq(336) = 0.409878031
        LowDiscSeq(337) = 0.410487515
        LowDiscSeq(338) = 0.411096096
        LowDiscSeq(339) = 0.411703777
        LowDiscSeq(340) = 0.412310563
        LowDiscSeq(341) = 0.412916456
        LowDiscSeq(342) = 0.413521463
        LowDiscSeq(343) = 0.414125585
        LowDiscSeq(344) = 0.414728827
        LowDiscSeq(345) = 0.415331193
        LowDiscSeq(346) = 0.415932687
        LowDiscSeq(347) = 0.416533312
        LowDiscSeq(348) = 0.417133072
        LowDiscSeq(349) = 0.417731971
        LowDiscSeq(350) = 0.418330013
        LowDiscSeq(351) = 0.418927201
        LowDiscSeq(352) = 0.419523539
        LowDiscSeq(353) = 0.420119031
        LowDiscSeq(354) = 0.420713679
        LowDiscSeq(355) = 0.421307489
        LowDiscSeq(356) = 0.421900462
        LowDiscSeq(357) = 0.422492603
        LowDiscSeq(358) = 0.423083916
        LowDiscSeq(359) = 0.423674403
        LowDiscSeq(360) = 0.424264069
        LowDiscSeq(361) = 0.424852916
        LowDiscSeq(362) = 0.425440948
        LowDiscSeq(363) = 0.426028168
        LowDiscSeq(364) = 0.42661458
        LowDiscSeq(365) = 0.427200187
        LowDiscSeq(366) = 0.427784993
        LowDiscSeq(367) = 0.428369
        LowDiscSeq(368) = 0.428952212
        LowDiscSeq(369) = 0.429534632
        LowDiscSeq(370) = 0.430116263
        LowDiscSeq(371) = 0.430697109
        LowDiscSeq(372) = 0.431277173
        LowDiscSeq(373) = 0.431856458
        LowDiscSeq(374) = 0.432434966
        LowDiscSeq(375) = 0.433012702
        LowDiscSeq(376) = 0.433589668
        LowDiscSeq(377) = 0.434165867
        LowDiscSeq(378) = 0.434741302
        LowDiscSeq(379) = 0.435315977
        LowDiscSeq(380) = 0.435889894
        LowDiscSeq(381) = 0.436463057
        LowDiscSeq(382) = 0.437035468
        LowDiscSeq(383) = 0.43760713
        LowDiscSeq(384) = 0.438178046
        LowDiscSeq(385) = 0.438748219
        LowDiscSeq(386) = 0.439317653
        LowDiscSeq(387) = 0.439886349
        LowDiscSeq(388) = 0.440454311
        LowDiscSeq(389) = 0.441021541
        LowDiscSeq(390) = 0.441588043
        LowDiscSeq(391) = 0.442153819
        LowDiscSeq(392) = 0.442718872
        LowDiscSeq(393) = 0.443283205
        LowDiscSeq(394) = 0.44384682
        LowDiscSeq(395) = 0.444409721
        LowDiscSeq(396) = 0.444971909
        LowDiscSeq(397) = 0.445533388
        LowDiscSeq(398) = 0.44609416
        LowDiscSeq(399) = 0.446654229
        LowDiscSeq(400) = 0.447213595
        LowDiscSeq(401) = 0.447772264
        LowDiscSeq(402) = 0.448330235
        LowDiscSeq(403) = 0.448887514
        LowDiscSeq(404) = 0.449444101
        LowDiscSeq(405) = 0.45
        LowDiscSeq(406) = 0.450555213
        LowDiscSeq(407) = 0.451109743
        LowDiscSeq(408) = 0.451663592
        LowDiscSeq(409) = 0.452216762
        LowDiscSeq(410) = 0.452769257
        LowDiscSeq(411) = 0.453321078
        LowDiscSeq(412) = 0.453872229
        LowDiscSeq(413) = 0.454422711
        LowDiscSeq(414) = 0.454972527
        LowDiscSeq(415) = 0.455521679
        LowDiscSeq(416) = 0.45607017
        LowDiscSeq(417) = 0.456618002
        LowDiscSeq(418) = 0.457165178
        LowDiscSeq(419) = 0.4577117
        LowDiscSeq(420) = 0.458257569
        LowDiscSeq(421) = 0.45880279
        LowDiscSeq(422) = 0.459347363
        LowDiscSeq(423) = 0.459891292
        LowDiscSeq(424) = 0.460434577
        LowDiscSeq(425) = 0.460977223
        LowDiscSeq(426) = 0.46151923
        LowDiscSeq(427) = 0.462060602
        LowDiscSeq(428) = 0.46260134
        LowDiscSeq(429) = 0.463141447
        LowDiscSeq(430) = 0.463680925
        LowDiscSeq(431) = 0.464219776
        LowDiscSeq(432) = 0.464758002
        LowDiscSeq(433) = 0.465295605
        LowDiscSeq(434) = 0.465832588
        LowDiscSeq(435) = 0.466368953
        LowDiscSeq(436) = 0.466904701
        LowDiscSeq(437) = 0.467439836
        LowDiscSeq(438) = 0.467974358
        LowDiscSeq(439) = 0.468508271
        LowDiscSeq(440) = 0.469041576
        LowDiscSeq(441) = 0.469574275
        LowDiscSeq(442) = 0.470106371
        LowDiscSeq(443) = 0.470637865
        LowDiscSeq(444) = 0.47116876
        LowDiscSeq(445) = 0.471699057
        LowDiscSeq(446) = 0.472228758
        LowDiscSeq(447) = 0.472757866
        LowDiscSeq(448) = 0.473286383
        LowDiscSeq(449) = 0.47381431
        LowDiscSeq(450) = 0.474341649
        LowDiscSeq(451) = 0.474868403
        LowDiscSeq(452) = 0.475394573
        LowDiscSeq(453) = 0.475920161
        LowDiscSeq(454) = 0.47644517
        LowDiscSeq(455) = 0.476969601
        LowDiscSeq(456) = 0.477493455
        LowDiscSeq(457) = 0.478016736
        LowDiscSeq(458) = 0.478539445
        LowDiscSeq(459) = 0.479061583
        LowDiscSeq(460) = 0.479583152
        LowDiscSeq(461) = 0.480104155
        LowDiscSeq(462) = 0.480624594
        LowDiscSeq(463) = 0.481144469
        LowDiscSeq(464) = 0.481663783
        LowDiscSeq(465) = 0.482182538
        LowDiscSeq(466) = 0.482700735
        LowDiscSeq(467) = 0.483218377
        LowDiscSeq(468) = 0.483735465
        LowDiscSeq(469) = 0.484252001
        LowDiscSeq(470) = 0.484767986
        LowDiscSeq(471) = 0.485283422
        LowDiscSeq(472) = 0.485798312
        LowDiscSeq(473) = 0.486312657
        LowDiscSeq(474) = 0.486826458
        LowDiscSeq(475) = 0.487339717
        LowDiscSeq(476) = 0.487852437
        LowDiscSeq(477) = 0.488364618
        LowDiscSeq(478) = 0.488876262
        LowDiscSeq(479) = 0.489387372
        LowDiscSeq(480) = 0.489897949
        LowDiscSeq(481) = 0.490407993
        LowDiscSeq(482) = 0.490917508
        LowDiscSeq(483) = 0.491426495
        LowDiscSeq(484) = 0.491934955
        LowDiscSeq(485) = 0.49244289
        LowDiscSeq(486) = 0.492950302
        LowDiscSeq(487) = 0.493457192
        LowDiscSeq(488) = 0.493963561
        LowDiscSeq(489) = 0.494469413
        LowDiscSeq(490) = 0.494974747
        LowDiscSeq(491) = 0.495479566
        LowDiscSeq(492) = 0.495983871
        LowDiscSeq(493) = 0.496487663
        LowDiscSeq(494) = 0.496990946
        LowDiscSeq(495) = 0.497493719
        LowDiscSeq(496) = 0.497995984
        LowDiscSeq(497) = 0.498497743
        LowDiscSeq(498) = 0.498998998
        LowDiscSeq(499) = 0.49949975
        ' Middle entry; once scaled, it lands halfway between the tails.
        LowDiscSeq(500) = 0.5
        LowDiscSeq(501) = 0.50050025
        LowDiscSeq(502) = 0.501001002
        LowDiscSeq(503) = 0.501502257
        LowDiscSeq(504) = 0.502004016
        LowDiscSeq(505) = 0.502506281
        LowDiscSeq(506) = 0.503009054
        LowDiscSeq(507) = 0.503512337
        LowDiscSeq(508) = 0.504016129
        LowDiscSeq(509) = 0.504520434
        LowDiscSeq(510) = 0.505025253
        LowDiscSeq(511) = 0.505530587
        LowDiscSeq(512) = 0.506036439
        LowDiscSeq(513) = 0.506542808
        LowDiscSeq(514) = 0.507049698
        LowDiscSeq(515) = 0.50755711
        LowDiscSeq(516) = 0.508065045
        LowDiscSeq(517) = 0.508573505
        LowDiscSeq(518) = 0.509082492
        LowDiscSeq(519) = 0.509592007
        LowDiscSeq(520) = 0.510102051
        LowDiscSeq(521) = 0.510612628
        LowDiscSeq(522) = 0.511123738
        LowDiscSeq(523) = 0.511635382
        LowDiscSeq(524) = 0.512147563
        LowDiscSeq(525) = 0.512660283
        LowDiscSeq(526) = 0.513173542
        LowDiscSeq(527) = 0.513687343
        LowDiscSeq(528) = 0.514201688
        LowDiscSeq(529) = 0.514716578
        LowDiscSeq(530) = 0.515232014
        LowDiscSeq(531) = 0.515747999
        LowDiscSeq(532) = 0.516264535
        LowDiscSeq(533) = 0.516781623
        LowDiscSeq(534) = 0.517299265
        LowDiscSeq(535) = 0.517817462
        LowDiscSeq(536) = 0.518336217
        LowDiscSeq(537) = 0.518855531
        LowDiscSeq(538) = 0.519375406
        LowDiscSeq(539) = 0.519895845
        LowDiscSeq(540) = 0.520416848
        LowDiscSeq(541) = 0.520938417
        LowDiscSeq(542) = 0.521460555
        LowDiscSeq(543) = 0.521983264
        LowDiscSeq(544) = 0.522506545
        LowDiscSeq(545) = 0.523030399
        LowDiscSeq(546) = 0.52355483
        LowDiscSeq(547) = 0.524079839
        LowDiscSeq(548) = 0.524605427
        LowDiscSeq(549) = 0.525131597
        LowDiscSeq(550) = 0.525658351
        LowDiscSeq(551) = 0.52618569
        LowDiscSeq(552) = 0.526713617
        LowDiscSeq(553) = 0.527242134
        LowDiscSeq(554) = 0.527771242
        LowDiscSeq(555) = 0.528300943
        LowDiscSeq(556) = 0.52883124
        LowDiscSeq(557) = 0.529362135
        LowDiscSeq(558) = 0.529893629
        LowDiscSeq(559) = 0.530425725
        LowDiscSeq(560) = 0.530958424
        LowDiscSeq(561) = 0.531491729
        LowDiscSeq(562) = 0.532025642
        LowDiscSeq(563) = 0.532560164
        LowDiscSeq(564) = 0.533095299
        LowDiscSeq(565) = 0.533631047
        LowDiscSeq(566) = 0.534167412
        LowDiscSeq(567) = 0.534704395
        LowDiscSeq(568) = 0.535241998
        LowDiscSeq(569) = 0.535780224
        LowDiscSeq(570) = 0.536319075
        LowDiscSeq(571) = 0.536858553
        LowDiscSeq(572) = 0.53739866
        LowDiscSeq(573) = 0.537939398
        LowDiscSeq(574) = 0.53848077
        LowDiscSeq(575) = 0.539022777
        LowDiscSeq(576) = 0.539565423
        LowDiscSeq(577) = 0.540108708
        LowDiscSeq(578) = 0.540652637
        LowDiscSeq(579) = 0.54119721
        LowDiscSeq(580) = 0.541742431
        LowDiscSeq(581) = 0.5422883
        LowDiscSeq(582) = 0.542834822
        LowDiscSeq(583) = 0.543381998
        LowDiscSeq(584) = 0.54392983
        LowDiscSeq(585) = 0.544478321
        LowDiscSeq(586) = 0.545027473
        LowDiscSeq(587) = 0.545577289
        LowDiscSeq(588) = 0.546127771
        LowDiscSeq(589) = 0.546678922
        LowDiscSeq(590) = 0.547230743
        LowDiscSeq(591) = 0.547783238
        LowDiscSeq(592) = 0.548336408
        LowDiscSeq(593) = 0.548890257
        LowDiscSeq(594) = 0.549444787
        LowDiscSeq(595) = 0.55
        LowDiscSeq(596) = 0.550555899
        LowDiscSeq(597) = 0.551112486
        LowDiscSeq(598) = 0.551669765
        LowDiscSeq(599) = 0.552227736
        LowDiscSeq(600) = 0.552786405
        LowDiscSeq(601) = 0.553345771
        LowDiscSeq(602) = 0.55390584
        LowDiscSeq(603) = 0.554466612
        LowDiscSeq(604) = 0.555028091
        LowDiscSeq(605) = 0.555590279
        LowDiscSeq(606) = 0.55615318
        LowDiscSeq(607) = 0.556716795
        LowDiscSeq(608) = 0.557281128
        LowDiscSeq(609) = 0.557846181
        LowDiscSeq(610) = 0.558411957
        LowDiscSeq(611) = 0.558978459
        LowDiscSeq(612) = 0.559545689
        LowDiscSeq(613) = 0.560113651
        LowDiscSeq(614) = 0.560682347
        LowDiscSeq(615) = 0.561251781
        LowDiscSeq(616) = 0.561821954
        LowDiscSeq(617) = 0.56239287
        LowDiscSeq(618) = 0.562964532
        LowDiscSeq(619) = 0.563536943
        LowDiscSeq(620) = 0.564110106
        LowDiscSeq(621) = 0.564684023
        LowDiscSeq(622) = 0.565258698
        LowDiscSeq(623) = 0.565834133
        LowDiscSeq(624) = 0.566410332
        LowDiscSeq(625) = 0.566987298
        LowDiscSeq(626) = 0.567565034
        LowDiscSeq(627) = 0.568143542
        LowDiscSeq(628) = 0.568722827
        LowDiscSeq(629) = 0.569302891
        LowDiscSeq(630) = 0.569883737
        LowDiscSeq(631) = 0.570465368
        LowDiscSeq(632) = 0.571047788
        LowDiscSeq(633) = 0.571631
        LowDiscSeq(634) = 0.572215007
        LowDiscSeq(635) = 0.572799813
        LowDiscSeq(636) = 0.57338542
        LowDiscSeq(637) = 0.573971832
        LowDiscSeq(638) = 0.574559052
        LowDiscSeq(639) = 0.575147084
        LowDiscSeq(640) = 0.575735931
        LowDiscSeq(641) = 0.576325597
        LowDiscSeq(642) = 0.576916084
        LowDiscSeq(643) = 0.577507397
        LowDiscSeq(644) = 0.578099538
        LowDiscSeq(645) = 0.578692511
        LowDiscSeq(646) = 0.579286321
        LowDiscSeq(647) = 0.579880969
        LowDiscSeq(648) = 0.580476461
        LowDiscSeq(649) = 0.581072799
        LowDiscSeq(650) = 0.581669987
        LowDiscSeq(651) = 0.582268029
        LowDiscSeq(652) = 0.582866928
        LowDiscSeq(653) = 0.583466688
        LowDiscSeq(654) = 0.584067313
        LowDiscSeq(655) = 0.584668807
        LowDiscSeq(656) = 0.585271173
        LowDiscSeq(657) = 0.585874415
        LowDiscSeq(658) = 0.586478537
        LowDiscSeq(659) = 0.587083544
        LowDiscSeq(660) = 0.587689437
        LowDiscSeq(661) = 0.588296223
        LowDiscSeq(662) = 0.588903904
        LowDiscSeq(663) = 0.589512485
        LowDiscSeq(664) = 0.590121969
        LowDiscSeq(665) = 0.590732361
        LowDiscSeq(666) = 0.591343665
        LowDiscSeq(667) = 0.591955885
        LowDiscSeq(668) = 0.592569024
        LowDiscSeq(669) = 0.593183088
        LowDiscSeq(670) = 0.59379808
        LowDiscSeq(671) = 0.594414004
        LowDiscSeq(672) = 0.595030865
        LowDiscSeq(673) = 0.595648668
        LowDiscSeq(674) = 0.596267415
        LowDiscSeq(675) = 0.596887113
        LowDiscSeq(676) = 0.597507764
        LowDiscSeq(677) = 0.598129374
        LowDiscSeq(678) = 0.598751947
        LowDiscSeq(679) = 0.599375488
        LowDiscSeq(680) = 0.6
        LowDiscSeq(681) = 0.600625489
        LowDiscSeq(682) = 0.601251959
        LowDiscSeq(683) = 0.601879415
        LowDiscSeq(684) = 0.602507862
        LowDiscSeq(685) = 0.603137303
        LowDiscSeq(686) = 0.603767745
        LowDiscSeq(687) = 0.604399191
        LowDiscSeq(688) = 0.605031647
        LowDiscSeq(689) = 0.605665117
        LowDiscSeq(690) = 0.606299606
        LowDiscSeq(691) = 0.60693512
        LowDiscSeq(692) = 0.607571663
        LowDiscSeq(693) = 0.60820924
        LowDiscSeq(694) = 0.608847856
        LowDiscSeq(695) = 0.609487516
        LowDiscSeq(696) = 0.610128226
        LowDiscSeq(697) = 0.610769991
        LowDiscSeq(698) = 0.611412815
        LowDiscSeq(699) = 0.612056705
        LowDiscSeq(700) = 0.612701665
        LowDiscSeq(701) = 0.613347701
        LowDiscSeq(702) = 0.613994819
        LowDiscSeq(703) = 0.614643023
        LowDiscSeq(704) = 0.615292319
        LowDiscSeq(705) = 0.615942713
        LowDiscSeq(706) = 0.61659421
        LowDiscSeq(707) = 0.617246816
        LowDiscSeq(708) = 0.617900537
        LowDiscSeq(709) = 0.618555378
        LowDiscSeq(710) = 0.619211345
        LowDiscSeq(711) = 0.619868444
        LowDiscSeq(712) = 0.620526681
        LowDiscSeq(713) = 0.621186062
        LowDiscSeq(714) = 0.621846592
        LowDiscSeq(715) = 0.622508278
        LowDiscSeq(716) = 0.623171126
        LowDiscSeq(717) = 0.623835143
        LowDiscSeq(718) = 0.624500333
        LowDiscSeq(719) = 0.625166704
        LowDiscSeq(720) = 0.625834261
        LowDiscSeq(721) = 0.626503012
        LowDiscSeq(722) = 0.627172962
        LowDiscSeq(723) = 0.627844119
        LowDiscSeq(724) = 0.628516488
        LowDiscSeq(725) = 0.629190076
        LowDiscSeq(726) = 0.62986489
        LowDiscSeq(727) = 0.630540936
        LowDiscSeq(728) = 0.631218222
        LowDiscSeq(729) = 0.631896754
        LowDiscSeq(730) = 0.632576539
        LowDiscSeq(731) = 0.633257584
        LowDiscSeq(732) = 0.633939896
        LowDiscSeq(733) = 0.634623482
        LowDiscSeq(734) = 0.635308349
        LowDiscSeq(735) = 0.635994506
        LowDiscSeq(736) = 0.636681958
        LowDiscSeq(737) = 0.637370713
        LowDiscSeq(738) = 0.638060779
        LowDiscSeq(739) = 0.638752163
        LowDiscSeq(740) = 0.639444872
        LowDiscSeq(741) = 0.640138916
        LowDiscSeq(742) = 0.6408343
        LowDiscSeq(743) = 0.641531033
        LowDiscSeq(744) = 0.642229124
        LowDiscSeq(745) = 0.642928579
        LowDiscSeq(746) = 0.643629406
        LowDiscSeq(747) = 0.644331615
        LowDiscSeq(748) = 0.645035213
        LowDiscSeq(749) = 0.645740208
        LowDiscSeq(750) = 0.646446609
        LowDiscSeq(751) = 0.647154425
        LowDiscSeq(752) = 0.647863663
        LowDiscSeq(753) = 0.648574332
        LowDiscSeq(754) = 0.649286442
        LowDiscSeq(755) = 0.65
        LowDiscSeq(756) = 0.650715016
        LowDiscSeq(757) = 0.651431499
        LowDiscSeq(758) = 0.652149457
        LowDiscSeq(759) = 0.652868901
        LowDiscSeq(760) = 0.653589838
        LowDiscSeq(761) = 0.65431228
        LowDiscSeq(762) = 0.655036234
        LowDiscSeq(763) = 0.65576171
        LowDiscSeq(764) = 0.656488719
        LowDiscSeq(765) = 0.65721727
        LowDiscSeq(766) = 0.657947372
        LowDiscSeq(767) = 0.658679037
        LowDiscSeq(768) = 0.659412273
        LowDiscSeq(769) = 0.660147091
        LowDiscSeq(770) = 0.660883501
        LowDiscSeq(771) = 0.661621514
        LowDiscSeq(772) = 0.66236114
        LowDiscSeq(773) = 0.663102389
        LowDiscSeq(774) = 0.663845274
        LowDiscSeq(775) = 0.664589803
        LowDiscSeq(776) = 0.665335989
        LowDiscSeq(777) = 0.666083843
        LowDiscSeq(778) = 0.666833375
        LowDiscSeq(779) = 0.667584597
        LowDiscSeq(780) = 0.668337521
        LowDiscSeq(781) = 0.669092158
        LowDiscSeq(782) = 0.66984852
        LowDiscSeq(783) = 0.670606618
        LowDiscSeq(784) = 0.671366465
        LowDiscSeq(785) = 0.672128074
        LowDiscSeq(786) = 0.672891455
        LowDiscSeq(787) = 0.673656623
        LowDiscSeq(788) = 0.674423588
        LowDiscSeq(789) = 0.675192365
        LowDiscSeq(790) = 0.675962965
        LowDiscSeq(791) = 0.676735402
        LowDiscSeq(792) = 0.67750969
        LowDiscSeq(793) = 0.678285841
        LowDiscSeq(794) = 0.679063869
        LowDiscSeq(795) = 0.679843788
        LowDiscSeq(796) = 0.680625612
        LowDiscSeq(797) = 0.681409354
        LowDiscSeq(798) = 0.682195028
        LowDiscSeq(799) = 0.68298265
        LowDiscSeq(800) = 0.683772234
        LowDiscSeq(801) = 0.684563794
        LowDiscSeq(802) = 0.685357346
        LowDiscSeq(803) = 0.686152903
        LowDiscSeq(804) = 0.686950483
        LowDiscSeq(805) = 0.6877501
        LowDiscSeq(806) = 0.68855177
        LowDiscSeq(807) = 0.689355509
        LowDiscSeq(808) = 0.690161332
        LowDiscSeq(809) = 0.690969257
        LowDiscSeq(810) = 0.6917793
        LowDiscSeq(811) = 0.692591477
        LowDiscSeq(812) = 0.693405806
        LowDiscSeq(813) = 0.694222303
        LowDiscSeq(814) = 0.695040986
        LowDiscSeq(815) = 0.695861873
        LowDiscSeq(816) = 0.696684982
        LowDiscSeq(817) = 0.697510331
        LowDiscSeq(818) = 0.698337937
        LowDiscSeq(819) = 0.699167821
        LowDiscSeq(820) = 0.7
        LowDiscSeq(821) = 0.700834494
        LowDiscSeq(822) = 0.701671322
        LowDiscSeq(823) = 0.702510504
        LowDiscSeq(824) = 0.703352061
        LowDiscSeq(825) = 0.704196011
        LowDiscSeq(826) = 0.705042376
        LowDiscSeq(827) = 0.705891177
        LowDiscSeq(828) = 0.706742434
        LowDiscSeq(829) = 0.70759617
        LowDiscSeq(830) = 0.708452405
        LowDiscSeq(831) = 0.709311163
        LowDiscSeq(832) = 0.710172465
        LowDiscSeq(833) = 0.711036334
        LowDiscSeq(834) = 0.711902794
        LowDiscSeq(835) = 0.712771868
        LowDiscSeq(836) = 0.713643579
        LowDiscSeq(837) = 0.714517952
        LowDiscSeq(838) = 0.715395011
        LowDiscSeq(839) = 0.716274781
        LowDiscSeq(840) = 0.717157288
        LowDiscSeq(841) = 0.718042556
        LowDiscSeq(842) = 0.718930614
        LowDiscSeq(843) = 0.719821485
        LowDiscSeq(844) = 0.720715199
        LowDiscSeq(845) = 0.721611782
        LowDiscSeq(846) = 0.722511261
        LowDiscSeq(847) = 0.723413666
        LowDiscSeq(848) = 0.724319025
        LowDiscSeq(849) = 0.725227367
        LowDiscSeq(850) = 0.726138721
        LowDiscSeq(851) = 0.727053119
        LowDiscSeq(852) = 0.72797059
        LowDiscSeq(853) = 0.728891166
        LowDiscSeq(854) = 0.729814878
        LowDiscSeq(855) = 0.73074176
        LowDiscSeq(856) = 0.731671843
        LowDiscSeq(857) = 0.732605161
        LowDiscSeq(858) = 0.733541748
        LowDiscSeq(859) = 0.734481639
        LowDiscSeq(860) = 0.735424869
        LowDiscSeq(861) = 0.736371473
        LowDiscSeq(862) = 0.737321489
        LowDiscSeq(863) = 0.738274953
        LowDiscSeq(864) = 0.739231904
        LowDiscSeq(865) = 0.740192379
        LowDiscSeq(866) = 0.741156418
        LowDiscSeq(867) = 0.742124061
        LowDiscSeq(868) = 0.743095348
        LowDiscSeq(869) = 0.744070322
        LowDiscSeq(870) = 0.745049024
        LowDiscSeq(871) = 0.746031498
        LowDiscSeq(872) = 0.747017787
        LowDiscSeq(873) = 0.748007937
        LowDiscSeq(874) = 0.749001992
        LowDiscSeq(875) = 0.75
        LowDiscSeq(876) = 0.751002008
        LowDiscSeq(877) = 0.752008065
        LowDiscSeq(878) = 0.753018219
        LowDiscSeq(879) = 0.754032522
        LowDiscSeq(880) = 0.755051026
        LowDiscSeq(881) = 0.756073782
        LowDiscSeq(882) = 0.757100844
        LowDiscSeq(883) = 0.758132268
        LowDiscSeq(884) = 0.759168108
        LowDiscSeq(885) = 0.760208424
        LowDiscSeq(886) = 0.761253272
        LowDiscSeq(887) = 0.762302714
        LowDiscSeq(888) = 0.763356809
        LowDiscSeq(889) = 0.76441562
        LowDiscSeq(890) = 0.765479212
        LowDiscSeq(891) = 0.766547649
        LowDiscSeq(892) = 0.767620999
        LowDiscSeq(893) = 0.76869933
        LowDiscSeq(894) = 0.769782711
        LowDiscSeq(895) = 0.770871215
        LowDiscSeq(896) = 0.771964915
        LowDiscSeq(897) = 0.773063886
        LowDiscSeq(898) = 0.774168204
        LowDiscSeq(899) = 0.775277949
        LowDiscSeq(900) = 0.776393202
        LowDiscSeq(901) = 0.777514045
        LowDiscSeq(902) = 0.778640564
        LowDiscSeq(903) = 0.779772845
        LowDiscSeq(904) = 0.780910977
        LowDiscSeq(905) = 0.782055053
        LowDiscSeq(906) = 0.783205166
        LowDiscSeq(907) = 0.784361413
        LowDiscSeq(908) = 0.785523894
        LowDiscSeq(909) = 0.78669271
        LowDiscSeq(910) = 0.787867966
        LowDiscSeq(911) = 0.789049769
        LowDiscSeq(912) = 0.79023823
        LowDiscSeq(913) = 0.791433464
        LowDiscSeq(914) = 0.792635586
        LowDiscSeq(915) = 0.793844719
        LowDiscSeq(916) = 0.795060985
        LowDiscSeq(917) = 0.796284512
        LowDiscSeq(918) = 0.797515433
        LowDiscSeq(919) = 0.798753882
        LowDiscSeq(920) = 0.8
        LowDiscSeq(921) = 0.801253931
        LowDiscSeq(922) = 0.802515823
        LowDiscSeq(923) = 0.803785831
        LowDiscSeq(924) = 0.805064113
        LowDiscSeq(925) = 0.806350833
        LowDiscSeq(926) = 0.807646159
        LowDiscSeq(927) = 0.808950268
        LowDiscSeq(928) = 0.81026334
        LowDiscSeq(929) = 0.811585563
        LowDiscSeq(930) = 0.812917131
        LowDiscSeq(931) = 0.814258244
        LowDiscSeq(932) = 0.815609111
        LowDiscSeq(933) = 0.816969948
        LowDiscSeq(934) = 0.818340979
        LowDiscSeq(935) = 0.819722436
        LowDiscSeq(936) = 0.821114562
        LowDiscSeq(937) = 0.822517607
        LowDiscSeq(938) = 0.823931831
        LowDiscSeq(939) = 0.825357508
        LowDiscSeq(940) = 0.826794919
        LowDiscSeq(941) = 0.82824436
        LowDiscSeq(942) = 0.829706136
        LowDiscSeq(943) = 0.83118057
        LowDiscSeq(944) = 0.832667995
        LowDiscSeq(945) = 0.83416876
        LowDiscSeq(946) = 0.835683233
        LowDiscSeq(947) = 0.837211794
        LowDiscSeq(948) = 0.838754845
        LowDiscSeq(949) = 0.840312806
        LowDiscSeq(950) = 0.841886117
        LowDiscSeq(951) = 0.843475242
        LowDiscSeq(952) = 0.845080666
        LowDiscSeq(953) = 0.846702903
        LowDiscSeq(954) = 0.848342491
        LowDiscSeq(955) = 0.85
        LowDiscSeq(956) = 0.85167603
        LowDiscSeq(957) = 0.853371217
        LowDiscSeq(958) = 0.855086233
        LowDiscSeq(959) = 0.856821789
        LowDiscSeq(960) = 0.858578644
        LowDiscSeq(961) = 0.8603576
        LowDiscSeq(962) = 0.862159512
        LowDiscSeq(963) = 0.863985295
        LowDiscSeq(964) = 0.865835921
        LowDiscSeq(965) = 0.867712434
        LowDiscSeq(966) = 0.869615952
        LowDiscSeq(967) = 0.871547674
        LowDiscSeq(968) = 0.873508894
        LowDiscSeq(969) = 0.875501004
        LowDiscSeq(970) = 0.877525513
        LowDiscSeq(971) = 0.879584054
        LowDiscSeq(972) = 0.881678404
        LowDiscSeq(973) = 0.8838105
        LowDiscSeq(974) = 0.885982457
        LowDiscSeq(975) = 0.888196601
        LowDiscSeq(976) = 0.890455488
        LowDiscSeq(977) = 0.892761947
        LowDiscSeq(978) = 0.895119115
        LowDiscSeq(979) = 0.897530492
        LowDiscSeq(980) = 0.9
        LowDiscSeq(981) = 0.902532057
        LowDiscSeq(982) = 0.90513167
        LowDiscSeq(983) = 0.907804555
        LowDiscSeq(984) = 0.910557281
        LowDiscSeq(985) = 0.91339746
        LowDiscSeq(986) = 0.916333997
        LowDiscSeq(987) = 0.919377423
        LowDiscSeq(988) = 0.922540333
        LowDiscSeq(989) = 0.925838015
        ' Read by position 99 at width 100, giving LeftTail plus about 0.929 of the span.
        LowDiscSeq(990) = 0.929289322
        LowDiscSeq(991) = 0.932917961
        LowDiscSeq(992) = 0.936754447
        LowDiscSeq(993) = 0.940839202
        LowDiscSeq(994) = 0.945227744
        LowDiscSeq(995) = 0.95
        LowDiscSeq(996) = 0.95527864
        LowDiscSeq(997) = 0.961270167
        LowDiscSeq(998) = 0.968377223
        LowDiscSeq(999) = 0.97763932
        ' The final entry equals 1, so the last curve position yields RightTail.
        LowDiscSeq(1000) = 1

        ' New curve sized to the width; any earlier curve is discarded.
        ReDim DistributionCurve(WidthOfDistribution)
        For LoopOne = 0 To WidthOfDistribution
            ' Proportional index, the same rule as the double pyramid builder: position k of width
            ' W reads entry Int(k * 1000 / W).
            ProbabilityFactor = Int((LoopOne * max_distribution_resolution) / WidthOfDistribution)
            DistributionCurve(LoopOne) = LowDiscSeq(ProbabilityFactor)

        Next
        ' With RightTail 1.3 and LeftTail 0.9 the span is 0.4.
        ProbRange = RightTail - LeftTail
        For LoopOne = 0 To WidthOfDistribution
            ' With that span, fraction 0.25 becomes 0.9 + 0.25 * 0.4 = 1.0.
            DistributionCurve(LoopOne) = LeftTail + (DistributionCurve(LoopOne) * ProbRange)

        Next

    End Sub
    ''' <summary>
    ''' Builds the curve from a third 1001-entry table, following the same steps as the pyramid
    ''' builders: each position reads the entry at its proportional index, and the fraction is
    ''' mapped onto the tail span. Entries again run from 0 through 0.5 at index 500 to 1 at index
    ''' 1000. At width 100, positions 1 and 99 read 0.2094 and 0.7906 while position 100 reads 1, so
    ''' one draw in a hundred lands exactly on RightTail and none land on LeftTail.
    ''' </summary>
    Public Sub CreateNormalDistribution(ByVal WidthOfDistribution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)

        Dim LoopOne As Long
        Dim ProbabilityFactor As Double
        ' Indexes 0 to max_distribution_resolution, matching the range of the index formula.
        Dim LowDiscSeq(max_distribution_resolution) As Double

        Dim ProbRange As Double

        ' Entry 0 scales to LeftTail but is read only at curve position 0.
        LowDiscSeq(0) = 0
        LowDiscSeq(1) = 0.1149
        LowDiscSeq(2) = 0.1408
        LowDiscSeq(3) = 0.157
        LowDiscSeq(4) = 0.1688
        LowDiscSeq(5) = 0.1783
        LowDiscSeq(6) = 0.1862
        LowDiscSeq(7) = 0.193
        LowDiscSeq(8) = 0.1991
        LowDiscSeq(9) = 0.2045
        ' Read for curve position 1 at width 100, giving LeftTail + 0.2094 * span.
        LowDiscSeq(10) = 0.2094
        LowDiscSeq(11) = 0.2138
        LowDiscSeq(12) = 0.218
        LowDiscSeq(13) = 0.2218
        LowDiscSeq(14) = 0.2254
        LowDiscSeq(15) = 0.2288
        LowDiscSeq(16) = 0.232
        LowDiscSeq(17) = 0.2351
        LowDiscSeq(18) = 0.238
        LowDiscSeq(19) = 0.2407
        LowDiscSeq(20) = 0.2434
        LowDiscSeq(21) = 0.2459
        LowDiscSeq(22) = 0.2483
        LowDiscSeq(23) = 0.2506
        LowDiscSeq(24) = 0.2529
        LowDiscSeq(25) = 0.2551
        LowDiscSeq(26) = 0.2572
        LowDiscSeq(27) = 0.2592
        LowDiscSeq(28) = 0.2612
        LowDiscSeq(29) = 0.2631
        LowDiscSeq(30) = 0.265
        LowDiscSeq(31) = 0.2668
        LowDiscSeq(32) = 0.2685
        LowDiscSeq(33) = 0.2702
        LowDiscSeq(34) = 0.2719
        LowDiscSeq(35) = 0.2736
        LowDiscSeq(36) = 0.2752
        LowDiscSeq(37) = 0.2767
        LowDiscSeq(38) = 0.2782
        LowDiscSeq(39) = 0.2797
        LowDiscSeq(40) = 0.2812
        LowDiscSeq(41) = 0.2826
        LowDiscSeq(42) = 0.284
        LowDiscSeq(43) = 0.2854
        LowDiscSeq(44) = 0.2868
        LowDiscSeq(45) = 0.2881
        LowDiscSeq(46) = 0.2894
        LowDiscSeq(47) = 0.2907
        LowDiscSeq(48) = 0.292
        LowDiscSeq(49) = 0.2932
        LowDiscSeq(50) = 0.2944
        LowDiscSeq(51) = 0.2956
        LowDiscSeq(52) = 0.2968
        LowDiscSeq(53) = 0.298
        LowDiscSeq(54) = 0.2991
        LowDiscSeq(55) = 0.3003
        LowDiscSeq(56) = 0.3014
        LowDiscSeq(57) = 0.3025
        LowDiscSeq(58) = 0.3036
        LowDiscSeq(59) = 0.3046
        LowDiscSeq(60) = 0.3057
        LowDiscSeq(61) = 0.3067
        LowDiscSeq(62) = 0.3078
        LowDiscSeq(63) = 0.3088
        LowDiscSeq(64) = 0.3098
        LowDiscSeq(65) = 0.3108
        LowDiscSeq(66) = 0.3117
        LowDiscSeq(67) = 0.3127
        LowDiscSeq(68) = 0.3137
        LowDiscSeq(69) = 0.3146
        LowDiscSeq(70) = 0.3156
        LowDiscSeq(71) = 0.3165
        LowDiscSeq(72) = 0.3174
        LowDiscSeq(73) = 0.3183
        LowDiscSeq(74) = 0.3192
        LowDiscSeq(75) = 0.3201
        LowDiscSeq(76) = 0.321
        LowDiscSeq(77) = 0.3218
        LowDiscSeq(78) = 0.3227
        LowDiscSeq(79) = 0.3235
        LowDiscSeq(80) = 0.3244
        LowDiscSeq(81) = 0.3252
        LowDiscSeq(82) = 0.3261
        LowDiscSeq(83) = 0.3269
        LowDiscSeq(84) = 0.3277
        LowDiscSeq(85) = 0.3285
        LowDiscSeq(86) = 0.3293
        LowDiscSeq(87) = 0.3301
        LowDiscSeq(88) = 0.3309
        LowDiscSeq(89) = 0.3317
        LowDiscSeq(90) = 0.3324
        LowDiscSeq(91) = 0.3332
        LowDiscSeq(92) = 0.334
        LowDiscSeq(93) = 0.3347
        LowDiscSeq(94) = 0.3355
        LowDiscSeq(95) = 0.3362
        LowDiscSeq(96) = 0.3369
        LowDiscSeq(97) = 0.3377
        LowDiscSeq(98) = 0.3384
        LowDiscSeq(99) = 0.3391
        LowDiscSeq(100) = 0.3398
        LowDiscSeq(101) = 0.3405
        LowDiscSeq(102) = 0.3412
        LowDiscSeq(103) = 0.3419
        LowDiscSeq(104) = 0.3426
        LowDiscSeq(105) = 0.3433
        LowDiscSeq(106) = 0.344
        LowDiscSeq(107) = 0.3447
        LowDiscSeq(108) = 0.3454
        LowDiscSeq(109) = 0.346
        LowDiscSeq(110) = 0.3467
        LowDiscSeq(111) = 0.3474
        LowDiscSeq(112) = 0.348
        LowDiscSeq(113) = 0.3487
        LowDiscSeq(114) = 0.3493
        LowDiscSeq(115) = 0.35
        LowDiscSeq(116) = 0.3506
        LowDiscSeq(117) = 0.3513
        LowDiscSeq(118) = 0.3519
        LowDiscSeq(119) = 0.3525
        LowDiscSeq(120) = 0.3531
        LowDiscSeq(121) = 0.3538
        LowDiscSeq(122) = 0.3544
        LowDiscSeq(123) = 0.355
        LowDiscSeq(124) = 0.3556
        LowDiscSeq(125) = 0.3562
        LowDiscSeq(126) = 0.3568
        LowDiscSeq(127) = 0.3574
        LowDiscSeq(128) = 0.358
        LowDiscSeq(129) = 0.3586
        LowDiscSeq(130) = 0.3592
        LowDiscSeq(131) = 0.3598
        LowDiscSeq(132) = 0.3604
        LowDiscSeq(133) = 0.361
        LowDiscSeq(134) = 0.3616
        LowDiscSeq(135) = 0.3621
        LowDiscSeq(136) = 0.3627
        LowDiscSeq(137) = 0.3633
        LowDiscSeq(138) = 0.3638
        LowDiscSeq(139) = 0.3644
        LowDiscSeq(140) = 0.365
        LowDiscSeq(141) = 0.3655
        LowDiscSeq(142) = 0.3661
        LowDiscSeq(143) = 0.3666
        LowDiscSeq(144) = 0.3672
        LowDiscSeq(145) = 0.3677
        LowDiscSeq(146) = 0.3683
        LowDiscSeq(147) = 0.3688
        LowDiscSeq(148) = 0.3694
        LowDiscSeq(149) = 0.3699
        LowDiscSeq(150) = 0.3705
        LowDiscSeq(151) = 0.371
        LowDiscSeq(152) = 0.3715
        LowDiscSeq(153) = 0.3721
        LowDiscSeq(154) = 0.3726
        LowDiscSeq(155) = 0.3731
        LowDiscSeq(156) = 0.3736
        LowDiscSeq(157) = 0.3742
        LowDiscSeq(158) = 0.3747
        LowDiscSeq(159) = 0.3752
        LowDiscSeq(160) = 0.3757
        LowDiscSeq(161) = 0.3762
        LowDiscSeq(162) = 0.3767
        LowDiscSeq(163) = 0.3772
        LowDiscSeq(164) = 0.3777
        LowDiscSeq(165) = 0.3782
        LowDiscSeq(166) = 0.3787
        LowDiscSeq(167) = 0.3792
        LowDiscSeq(168) = 0.3797
        LowDiscSeq(169) = 0.3802
        LowDiscSeq(170) = 0.3807
        LowDiscSeq(171) = 0.3812
        LowDiscSeq(172) = 0.3817
        LowDiscSeq(173) = 0.3822
        LowDiscSeq(174) = 0.3827
        LowDiscSeq(175) = 0.3832
        LowDiscSeq(176) = 0.3837
        LowDiscSeq(177) = 0.3842
        LowDiscSeq(178) = 0.3846
        LowDiscSeq(179) = 0.3851
        LowDiscSeq(180) = 0.3856
        LowDiscSeq(181) = 0.3861
        LowDiscSeq(182) = 0.3865
        LowDiscSeq(183) = 0.387
        LowDiscSeq(184) = 0.3875
        LowDiscSeq(185) = 0.388
        LowDiscSeq(186) = 0.3884
        LowDiscSeq(187) = 0.3889
        LowDiscSeq(188) = 0.3893
        LowDiscSeq(189) = 0.3898
        LowDiscSeq(190) = 0.3903
        LowDiscSeq(191) = 0.3907
        LowDiscSeq(192) = 0.3912
        LowDiscSeq(193) = 0.3916
        LowDiscSeq(194) = 0.3921
        LowDiscSeq(195) = 0.3926
        LowDiscSeq(196) = 0.393
        LowDiscSeq(197) = 0.3935
        LowDiscSeq(198) = 0.3939
        LowDiscSeq(199) = 0.3944
        LowDiscSeq(200) = 0.3948
        LowDiscSeq(201) = 0.3953
        LowDiscSeq(202) = 0.3957
        LowDiscSeq(203) = 0.3961
        LowDiscSeq(204) = 0.3966
        LowDiscSeq(205) = 0.397
        LowDiscSeq(206) = 0.3975
        LowDiscSeq(207) = 0.3979
        LowDiscSeq(208) = 0.3983
        LowDiscSeq(209) = 0.3988
        LowDiscSeq(210) = 0.3992
        LowDiscSeq(211) = 0.3996
        LowDiscSeq(212) = 0.4001
        LowDiscSeq(213) = 0.4005
        LowDiscSeq(214) = 0.4009
        LowDiscSeq(215) = 0.4014
        LowDiscSeq(216) = 0.4018
        LowDiscSeq(217) = 0.4022
        LowDiscSeq(218) = 0.4026
        LowDiscSeq(219) = 0.4031
        LowDiscSeq(220) = 0.4035
        LowDiscSeq(221) = 0.4039
        LowDiscSeq(222) = 0.4043
        LowDiscSeq(223) = 0.4047
        LowDiscSeq(224) = 0.4052
        LowDiscSeq(225) = 0.4056
        LowDiscSeq(226) = 0.406
        LowDiscSeq(227) = 0.4064
        LowDiscSeq(228) = 0.4068
        LowDiscSeq(229) = 0.4072
        LowDiscSeq(230) = 0.4077
        LowDiscSeq(231) = 0.4081
        LowDiscSeq(232) = 0.4085
        LowDiscSeq(233) = 0.4089
        LowDiscSeq(234) = 0.4093
        LowDiscSeq(235) = 0.4097
        LowDiscSeq(236) = 0.4101
        LowDiscSeq(237) = 0.4105
        LowDiscSeq(238) = 0.4109
        LowDiscSeq(239) = 0.4113
        LowDiscSeq(240) = 0.4117
        LowDiscSeq(241) = 0.4121
        LowDiscSeq(242) = 0.4125
        LowDiscSeq(243) = 0.4129
        LowDiscSeq(244) = 0.4133
        LowDiscSeq(245) = 0.4137
        LowDiscSeq(246) = 0.4141
        LowDiscSeq(247) = 0.4145
        LowDiscSeq(248) = 0.4149
        LowDiscSeq(249) = 0.4153
        LowDiscSeq(250) = 0.4157
        LowDiscSeq(251) = 0.4161
        LowDiscSeq(252) = 0.4165
        LowDiscSeq(253) = 0.4169
        LowDiscSeq(254) = 0.4173
        LowDiscSeq(255) = 0.4177
        LowDiscSeq(256) = 0.418
        LowDiscSeq(257) = 0.4184
        LowDiscSeq(258) = 0.4188
        LowDiscSeq(259) = 0.4192
        LowDiscSeq(260) = 0.4196
        LowDiscSeq(261) = 0.42
        LowDiscSeq(262) = 0.4204
        LowDiscSeq(263) = 0.4207
        LowDiscSeq(264) = 0.4211
        LowDiscSeq(265) = 0.4215
        LowDiscSeq(266) = 0.4219
        LowDiscSeq(267) = 0.4223
        LowDiscSeq(268) = 0.4226
        LowDiscSeq(269) = 0.423
        LowDiscSeq(270) = 0.4234
        LowDiscSeq(271) = 0.4238
        LowDiscSeq(272) = 0.4242
        LowDiscSeq(273) = 0.4245
        LowDiscSeq(274) = 0.4249
        LowDiscSeq(275) = 0.4253
        LowDiscSeq(276) = 0.4257
        LowDiscSeq(277) = 0.426
        LowDiscSeq(278) = 0.4264
        LowDiscSeq(279) = 0.4268
        LowDiscSeq(280) = 0.4271
        LowDiscSeq(281) = 0.4275
        LowDiscSeq(282) = 0.4279
        LowDiscSeq(283) = 0.4283
        LowDiscSeq(284) = 0.4286
        LowDiscSeq(285) = 0.429
        LowDiscSeq(286) = 0.4294
        LowDiscSeq(287) = 0.4297
        LowDiscSeq(288) = 0.4301
        LowDiscSeq(289) = 0.4305
        LowDiscSeq(290) = 0.4308
        LowDiscSeq(291) = 0.4312
        LowDiscSeq(292) = 0.4316
        LowDiscSeq(293) = 0.4319
        LowDiscSeq(294) = 0.4323
        LowDiscSeq(295) = 0.4327
        LowDiscSeq(296) = 0.433
        LowDiscSeq(297) = 0.4334
        LowDiscSeq(298) = 0.4337
        LowDiscSeq(299) = 0.4341
        LowDiscSeq(300) = 0.4345
        LowDiscSeq(301) = 0.4348
        LowDiscSeq(302) = 0.4352
        LowDiscSeq(303) = 0.4355
        LowDiscSeq(304) = 0.4359
        LowDiscSeq(305) = 0.4362
        LowDiscSeq(306) = 0.4366
        LowDiscSeq(307) = 0.437
        LowDiscSeq(308) = 0.4373
        LowDiscSeq(309) = 0.4377
        LowDiscSeq(310) = 0.438
        LowDiscSeq(311) = 0.4384
        LowDiscSeq(312) = 0.4387
        LowDiscSeq(313) = 0.4391
        LowDiscSeq(314) = 0.4394
        LowDiscSeq(315) = 0.4398
        LowDiscSeq(316) = 0.4401
        LowDiscSeq(317) = 0.4405
        LowDiscSeq(318) = 0.4408
        LowDiscSeq(319) = 0.4412
        LowDiscSeq(320) = 0.4415
        LowDiscSeq(321) = 0.4419
        LowDiscSeq(322) = 0.4422
        LowDiscSeq(323) = 0.4426
        LowDiscSeq(324) = 0.4429
        LowDiscSeq(325) = 0.4433
        LowDiscSeq(326) = 0.4436
        LowDiscSeq(327) = 0.444
        LowDiscSeq(328) = 0.4443
        LowDiscSeq(329) = 0.4447
        LowDiscSeq(330) = 0.445
        LowDiscSeq(331) = 0.4454
        LowDiscSeq(332) = 0.4457
        LowDiscSeq(333) = 0.446
        LowDiscSeq(334) = 0.4464
        LowDiscSeq(335) = 0.4467
        LowDiscSeq(336) = 0.4471
        LowDiscSeq(337) = 0.4474
        LowDiscSeq(338) = 0.4478
        LowDiscSeq(339) = 0.4481
        LowDiscSeq(340) = 0.4484
        LowDiscSeq(341) = 0.4488
        LowDiscSeq(342) = 0.4491
        LowDiscSeq(343) = 0.4495
        LowDiscSeq(344) = 0.4498
        LowDiscSeq(345) = 0.4501
        LowDiscSeq(346) = 0.4505
        LowDiscSeq(347) = 0.4508
        LowDiscSeq(348) = 0.4512
        LowDiscSeq(349) = 0.4515
        LowDiscSeq(350) = 0.4518
        LowDiscSeq(351) = 0.4522
        LowDiscSeq(352) = 0.4525
        LowDiscSeq(353) = 0.4528
        LowDiscSeq(354) = 0.4532
        LowDiscSeq(355) = 0.4535
        LowDiscSeq(356) = 0.4539
        LowDiscSeq(357) = 0.4542
        LowDiscSeq(358) = 0.4545
        LowDiscSeq(359) = 0.4549
        LowDiscSeq(360) = 0.4552
        LowDiscSeq(361) = 0.4555
        LowDiscSeq(362) = 0.4559
        LowDiscSeq(363) = 0.4562
        LowDiscSeq(364) = 0.4565
        LowDiscSeq(365) = 0.4569
        LowDiscSeq(366) = 0.4572
        LowDiscSeq(367) = 0.4575
        LowDiscSeq(368) = 0.4579
        LowDiscSeq(369) = 0.4582
        LowDiscSeq(370) = 0.4585
        LowDiscSeq(371) = 0.4589
        LowDiscSeq(372) = 0.4592
        LowDiscSeq(373) = 0.4595
        LowDiscSeq(374) = 0.4598
        LowDiscSeq(375) = 0.4602
        LowDiscSeq(376) = 0.4605
        LowDiscSeq(377) = 0.4608
        LowDiscSeq(378) = 0.4612
        LowDiscSeq(379) = 0.4615
        LowDiscSeq(380) = 0.4618
        LowDiscSeq(381) = 0.4621
        LowDiscSeq(382) = 0.4625
        LowDiscSeq(383) = 0.4628
        LowDiscSeq(384) = 0.4631
        LowDiscSeq(385) = 0.4635
        LowDiscSeq(386) = 0.4638
        LowDiscSeq(387) = 0.4641
        LowDiscSeq(388) = 0.4644
        LowDiscSeq(389) = 0.4648
        LowDiscSeq(390) = 0.4651
        LowDiscSeq(391) = 0.4654
        LowDiscSeq(392) = 0.4657
        LowDiscSeq(393) = 0.4661
        LowDiscSeq(394) = 0.4664
        LowDiscSeq(395) = 0.4667
        LowDiscSeq(396) = 0.467
        LowDiscSeq(397) = 0.4674
        LowDiscSeq(398) = 0.4677
        LowDiscSeq(399) = 0.468
        LowDiscSeq(400) = 0.4683
        LowDiscSeq(401) = 0.4687
        LowDiscSeq(402) = 0.469
        LowDiscSeq(403) = 0.4693
        LowDiscSeq(404) = 0.4696
        LowDiscSeq(405) = 0.4699
        LowDiscSeq(406) = 0.4703
        LowDiscSeq(407) = 0.4706
        LowDiscSeq(408) = 0.4709
        LowDiscSeq(409) = 0.4712
        LowDiscSeq(410) = 0.4716
        LowDiscSeq(411) = 0.4719
        LowDiscSeq(412) = 0.4722
        LowDiscSeq(413) = 0.4725
        LowDiscSeq(414) = 0.4728
        LowDiscSeq(415) = 0.4732
        LowDiscSeq(416) = 0.4735
        LowDiscSeq(417) = 0.4738
        LowDiscSeq(418) = 0.4741
        LowDiscSeq(419) = 0.4744
        LowDiscSeq(420) = 0.4748
        LowDiscSeq(421) = 0.4751
        LowDiscSeq(422) = 0.4754
        LowDiscSeq(423) = 0.4757
        LowDiscSeq(424) = 0.476
        LowDiscSeq(425) = 0.4764
        LowDiscSeq(426) = 0.4767
        LowDiscSeq(427) = 0.477
        LowDiscSeq(428) = 0.4773
        LowDiscSeq(429) = 0.4776
        LowDiscSeq(430) = 0.478
        LowDiscSeq(431) = 0.4783
        LowDiscSeq(432) = 0.4786
        LowDiscSeq(433) = 0.4789
        LowDiscSeq(434) = 0.4792
        LowDiscSeq(435) = 0.4795
        LowDiscSeq(436) = 0.4799
        LowDiscSeq(437) = 0.4802
        LowDiscSeq(438) = 0.4805
        LowDiscSeq(439) = 0.4808
        LowDiscSeq(440) = 0.4811
        LowDiscSeq(441) = 0.4814
        LowDiscSeq(442) = 0.4818
        LowDiscSeq(443) = 0.4821
        LowDiscSeq(444) = 0.4824
        LowDiscSeq(445) = 0.4827
        LowDiscSeq(446) = 0.483
        LowDiscSeq(447) = 0.4833
        LowDiscSeq(448) = 0.4837
        LowDiscSeq(449) = 0.484
        LowDiscSeq(450) = 0.4843
        LowDiscSeq(451) = 0.4846
        LowDiscSeq(452) = 0.4849
        LowDiscSeq(453) = 0.4852
        LowDiscSeq(454) = 0.4856
        LowDiscSeq(455) = 0.4859
        LowDiscSeq(456) = 0.4862
        LowDiscSeq(457) = 0.4865
        LowDiscSeq(458) = 0.4868
        LowDiscSeq(459) = 0.4871
        LowDiscSeq(460) = 0.4874
        LowDiscSeq(461) = 0.4878
        LowDiscSeq(462) = 0.4881
        LowDiscSeq(463) = 0.4884
        LowDiscSeq(464) = 0.4887
        LowDiscSeq(465) = 0.489
        LowDiscSeq(466) = 0.4893
        LowDiscSeq(467) = 0.4896
        LowDiscSeq(468) = 0.49
        LowDiscSeq(469) = 0.4903
        LowDiscSeq(470) = 0.4906
        LowDiscSeq(471) = 0.4909
        LowDiscSeq(472) = 0.4912
        LowDiscSeq(473) = 0.4915
        LowDiscSeq(474) = 0.4918
        LowDiscSeq(475) = 0.4922
        LowDiscSeq(476) = 0.4925
        LowDiscSeq(477) = 0.4928
        LowDiscSeq(478) = 0.4931
        LowDiscSeq(479) = 0.4934
        LowDiscSeq(480) = 0.4937
        LowDiscSeq(481) = 0.494
        LowDiscSeq(482) = 0.4944
        LowDiscSeq(483) = 0.4947
        LowDiscSeq(484) = 0.495
        LowDiscSeq(485) = 0.4953
        LowDiscSeq(486) = 0.4956
        LowDiscSeq(487) = 0.4959
        LowDiscSeq(488) = 0.4962
        LowDiscSeq(489) = 0.4966
        LowDiscSeq(490) = 0.4969
        LowDiscSeq(491) = 0.4972
        LowDiscSeq(492) = 0.4975
        LowDiscSeq(493) = 0.4978
        LowDiscSeq(494) = 0.4981
        LowDiscSeq(495) = 0.4984
        LowDiscSeq(496) = 0.4987
        LowDiscSeq(497) = 0.4991
        LowDiscSeq(498) = 0.4994
        LowDiscSeq(499) = 0.4997
        ' Middle entry, reached by position 50 at width 100, which scales to the midpoint of the
        ' tails.
        LowDiscSeq(500) = 0.5
        LowDiscSeq(501) = 0.5003
        LowDiscSeq(502) = 0.5006
        LowDiscSeq(503) = 0.5009
        LowDiscSeq(504) = 0.5013
        LowDiscSeq(505) = 0.5016
        LowDiscSeq(506) = 0.5019
        LowDiscSeq(507) = 0.5022
        LowDiscSeq(508) = 0.5025
        LowDiscSeq(509) = 0.5028
        LowDiscSeq(510) = 0.5031
        LowDiscSeq(511) = 0.5034
        LowDiscSeq(512) = 0.5038
        LowDiscSeq(513) = 0.5041
        LowDiscSeq(514) = 0.5044
        LowDiscSeq(515) = 0.5047
        LowDiscSeq(516) = 0.505
        LowDiscSeq(517) = 0.5053
        LowDiscSeq(518) = 0.5056
        LowDiscSeq(519) = 0.506
        LowDiscSeq(520) = 0.5063
        LowDiscSeq(521) = 0.5066
        LowDiscSeq(522) = 0.5069
        LowDiscSeq(523) = 0.5072
        LowDiscSeq(524) = 0.5075
        LowDiscSeq(525) = 0.5078
        LowDiscSeq(526) = 0.5082
        LowDiscSeq(527) = 0.5085
        LowDiscSeq(528) = 0.5088
        LowDiscSeq(529) = 0.5091
        LowDiscSeq(530) = 0.5094
        LowDiscSeq(531) = 0.5097
        LowDiscSeq(532) = 0.51
        LowDiscSeq(533) = 0.5104
        LowDiscSeq(534) = 0.5107
        LowDiscSeq(535) = 0.511
        LowDiscSeq(536) = 0.5113
        LowDiscSeq(537) = 0.5116
        LowDiscSeq(538) = 0.5119
        LowDiscSeq(539) = 0.5122
        LowDiscSeq(540) = 0.5126
        LowDiscSeq(541) = 0.5129
        LowDiscSeq(542) = 0.5132
        LowDiscSeq(543) = 0.5135
        LowDiscSeq(544) = 0.5138
        LowDiscSeq(545) = 0.5141
        LowDiscSeq(546) = 0.5144
        LowDiscSeq(547) = 0.5148
        LowDiscSeq(548) = 0.5151
        LowDiscSeq(549) = 0.5154
        LowDiscSeq(550) = 0.5157
        LowDiscSeq(551) = 0.516
        LowDiscSeq(552) = 0.5163
        LowDiscSeq(553) = 0.5167
        LowDiscSeq(554) = 0.517
        LowDiscSeq(555) = 0.5173
        LowDiscSeq(556) = 0.5176
        LowDiscSeq(557) = 0.5179
        LowDiscSeq(558) = 0.5182
        LowDiscSeq(559) = 0.5186
        LowDiscSeq(560) = 0.5189
        LowDiscSeq(561) = 0.5192
        LowDiscSeq(562) = 0.5195
        LowDiscSeq(563) = 0.5198
        LowDiscSeq(564) = 0.5201
        LowDiscSeq(565) = 0.5205
        LowDiscSeq(566) = 0.5208
        LowDiscSeq(567) = 0.5211
        LowDiscSeq(568) = 0.5214
        LowDiscSeq(569) = 0.5217
        LowDiscSeq(570) = 0.522
        LowDiscSeq(571) = 0.5224
        LowDiscSeq(572) = 0.5227
        LowDiscSeq(573) = 0.523
        LowDiscSeq(574) = 0.5233
        LowDiscSeq(575) = 0.5236
        LowDiscSeq(576) = 0.524
        LowDiscSeq(577) = 0.5243
        LowDiscSeq(578) = 0.5246
        LowDiscSeq(579) = 0.5249
        LowDiscSeq(580) = 0.5252
        LowDiscSeq(581) = 0.5256
        LowDiscSeq(582) = 0.5259
        LowDiscSeq(583) = 0.5262
        LowDiscSeq(584) = 0.5265
        LowDiscSeq(585) = 0.5268
        LowDiscSeq(586) = 0.5272
        LowDiscSeq(587) = 0.5275
        LowDiscSeq(588) = 0.5278
        LowDiscSeq(589) = 0.5281
        LowDiscSeq(590) = 0.5284
        LowDiscSeq(591) = 0.5288
        LowDiscSeq(592) = 0.5291
        LowDiscSeq(593) = 0.5294
        LowDiscSeq(594) = 0.5297
        LowDiscSeq(595) = 0.5301
        LowDiscSeq(596) = 0.5304
        LowDiscSeq(597) = 0.5307
        LowDiscSeq(598) = 0.531
        LowDiscSeq(599) = 0.5313
        LowDiscSeq(600) = 0.5317
        LowDiscSeq(601) = 0.532
        LowDiscSeq(602) = 0.5323
        LowDiscSeq(603) = 0.5326
        LowDiscSeq(604) = 0.533
        LowDiscSeq(605) = 0.5333
        LowDiscSeq(606) = 0.5336
        LowDiscSeq(607) = 0.5339
        LowDiscSeq(608) = 0.5343
        LowDiscSeq(609) = 0.5346
        LowDiscSeq(610) = 0.5349
        LowDiscSeq(611) = 0.5352
        LowDiscSeq(612) = 0.5356
        LowDiscSeq(613) = 0.5359
        LowDiscSeq(614) = 0.5362
        LowDiscSeq(615) = 0.5365
        LowDiscSeq(616) = 0.5369
        LowDiscSeq(617) = 0.5372
        LowDiscSeq(618) = 0.5375
        LowDiscSeq(619) = 0.5379
        LowDiscSeq(620) = 0.5382
        LowDiscSeq(621) = 0.5385
        LowDiscSeq(622) = 0.5388
        LowDiscSeq(623) = 0.5392
        LowDiscSeq(624) = 0.5395
        LowDiscSeq(625) = 0.5398
        LowDiscSeq(626) = 0.5402
        LowDiscSeq(627) = 0.5405
        LowDiscSeq(628) = 0.5408
        LowDiscSeq(629) = 0.5411
        LowDiscSeq(630) = 0.5415
        LowDiscSeq(631) = 0.5418
        LowDiscSeq(632) = 0.5421
        LowDiscSeq(633) = 0.5425
        LowDiscSeq(634) = 0.5428
        LowDiscSeq(635) = 0.5431
        LowDiscSeq(636) = 0.5435
        LowDiscSeq(637) = 0.5438
        LowDiscSeq(638) = 0.5441
        LowDiscSeq(639) = 0.5445
        LowDiscSeq(640) = 0.5448
        LowDiscSeq(641) = 0.5451
        LowDiscSeq(642) = 0.5455
        LowDiscSeq(643) = 0.5458
        LowDiscSeq(644) = 0.5461
        LowDiscSeq(645) = 0.5465
        LowDiscSeq(646) = 0.5468
        LowDiscSeq(647) = 0.5472
        LowDiscSeq(648) = 0.5475
        LowDiscSeq(649) = 0.5478
        LowDiscSeq(650) = 0.5482
        LowDiscSeq(651) = 0.5485
        LowDiscSeq(652) = 0.5488
        LowDiscSeq(653) = 0.5492
        LowDiscSeq(654) = 0.5495
        LowDiscSeq(655) = 0.5499
        LowDiscSeq(656) = 0.5502
        LowDiscSeq(657) = 0.5505
        LowDiscSeq(658) = 0.5509
        LowDiscSeq(659) = 0.5512
        LowDiscSeq(660) = 0.5516
        LowDiscSeq(661) = 0.5519
        LowDiscSeq(662) = 0.5522
        LowDiscSeq(663) = 0.5526
        LowDiscSeq(664) = 0.5529
        LowDiscSeq(665) = 0.5533
        LowDiscSeq(666) = 0.5536
        LowDiscSeq(667) = 0.554
        LowDiscSeq(668) = 0.5543
        LowDiscSeq(669) = 0.5546
        LowDiscSeq(670) = 0.555
        LowDiscSeq(671) = 0.5553
        LowDiscSeq(672) = 0.5557
        LowDiscSeq(673) = 0.556
        LowDiscSeq(674) = 0.5564
        LowDiscSeq(675) = 0.5567
        LowDiscSeq(676) = 0.5571
        LowDiscSeq(677) = 0.5574
        LowDiscSeq(678) = 0.5578
        LowDiscSeq(679) = 0.5581
        LowDiscSeq(680) = 0.5585
        LowDiscSeq(681) = 0.5588
        LowDiscSeq(682) = 0.5592
        LowDiscSeq(683) = 0.5595
        LowDiscSeq(684) = 0.5599
        LowDiscSeq(685) = 0.5602
        LowDiscSeq(686) = 0.5606
        LowDiscSeq(687) = 0.5609
        LowDiscSeq(688) = 0.5613
        LowDiscSeq(689) = 0.5616
        LowDiscSeq(690) = 0.562
        LowDiscSeq(691) = 0.5623
        LowDiscSeq(692) = 0.5627
        LowDiscSeq(693) = 0.563
        LowDiscSeq(694) = 0.5634
        LowDiscSeq(695) = 0.5638
        LowDiscSeq(696) = 0.5641
        LowDiscSeq(697) = 0.5645
        LowDiscSeq(698) = 0.5648
        LowDiscSeq(699) = 0.5652
        LowDiscSeq(700) = 0.5655
        LowDiscSeq(701) = 0.5659
        LowDiscSeq(702) = 0.5663
        LowDiscSeq(703) = 0.5666
        LowDiscSeq(704) = 0.567
        LowDiscSeq(705) = 0.5673
        LowDiscSeq(706) = 0.5677
        LowDiscSeq(707) = 0.5681
        LowDiscSeq(708) = 0.5684
        LowDiscSeq(709) = 0.5688
        LowDiscSeq(710) = 0.5692
        LowDiscSeq(711) = 0.5695
        LowDiscSeq(712) = 0.5699
        LowDiscSeq(713) = 0.5703
        LowDiscSeq(714) = 0.5706
        LowDiscSeq(715) = 0.571
        LowDiscSeq(716) = 0.5714
        LowDiscSeq(717) = 0.5717
        LowDiscSeq(718) = 0.5721
        LowDiscSeq(719) = 0.5725
        LowDiscSeq(720) = 0.5729
        LowDiscSeq(721) = 0.5732
        LowDiscSeq(722) = 0.5736
        LowDiscSeq(723) = 0.574
        LowDiscSeq(724) = 0.5743
        LowDiscSeq(725) = 0.5747
        LowDiscSeq(726) = 0.5751
        LowDiscSeq(727) = 0.5755
        LowDiscSeq(728) = 0.5758
        LowDiscSeq(729) = 0.5762
        LowDiscSeq(730) = 0.5766
        LowDiscSeq(731) = 0.577
        LowDiscSeq(732) = 0.5774
        LowDiscSeq(733) = 0.5777
        LowDiscSeq(734) = 0.5781
        LowDiscSeq(735) = 0.5785
        LowDiscSeq(736) = 0.5789
        LowDiscSeq(737) = 0.5793
        LowDiscSeq(738) = 0.5796
        LowDiscSeq(739) = 0.58
        LowDiscSeq(740) = 0.5804
        LowDiscSeq(741) = 0.5808
        LowDiscSeq(742) = 0.5812
        LowDiscSeq(743) = 0.5816
        LowDiscSeq(744) = 0.582
        LowDiscSeq(745) = 0.5823
        LowDiscSeq(746) = 0.5827
        LowDiscSeq(747) = 0.5831
        LowDiscSeq(748) = 0.5835
        LowDiscSeq(749) = 0.5839
        LowDiscSeq(750) = 0.5843
        LowDiscSeq(751) = 0.5847
        LowDiscSeq(752) = 0.5851
        LowDiscSeq(753) = 0.5855
        LowDiscSeq(754) = 0.5859
        LowDiscSeq(755) = 0.5863
        LowDiscSeq(756) = 0.5867
        LowDiscSeq(757) = 0.5871
        LowDiscSeq(758) = 0.5875
        LowDiscSeq(759) = 0.5879
        LowDiscSeq(760) = 0.5883
        LowDiscSeq(761) = 0.5887
        LowDiscSeq(762) = 0.5891
        LowDiscSeq(763) = 0.5895
        LowDiscSeq(764) = 0.5899
        LowDiscSeq(765) = 0.5903
        LowDiscSeq(766) = 0.5907
        LowDiscSeq(767) = 0.5911
        LowDiscSeq(768) = 0.5915
        LowDiscSeq(769) = 0.5919
        LowDiscSeq(770) = 0.5923
        LowDiscSeq(771) = 0.5928
        LowDiscSeq(772) = 0.5932
        LowDiscSeq(773) = 0.5936
        LowDiscSeq(774) = 0.594
        LowDiscSeq(775) = 0.5944
        LowDiscSeq(776) = 0.5948
        LowDiscSeq(777) = 0.5953
        LowDiscSeq(778) = 0.5957
        LowDiscSeq(779) = 0.5961
        LowDiscSeq(780) = 0.5965
        LowDiscSeq(781) = 0.5969
        LowDiscSeq(782) = 0.5974
        LowDiscSeq(783) = 0.5978
        LowDiscSeq(784) = 0.5982
        LowDiscSeq(785) = 0.5986
        LowDiscSeq(786) = 0.5991
        LowDiscSeq(787) = 0.5995
        LowDiscSeq(788) = 0.5999
        LowDiscSeq(789) = 0.6004
        LowDiscSeq(790) = 0.6008
        LowDiscSeq(791) = 0.6012
        LowDiscSeq(792) = 0.6017
        LowDiscSeq(793) = 0.6021
        LowDiscSeq(794) = 0.6025
        LowDiscSeq(795) = 0.603
        LowDiscSeq(796) = 0.6034
        LowDiscSeq(797) = 0.6039
        LowDiscSeq(798) = 0.6043
        LowDiscSeq(799) = 0.6047
        LowDiscSeq(800) = 0.6052
        LowDiscSeq(801) = 0.6056
        LowDiscSeq(802) = 0.6061
        LowDiscSeq(803) = 0.6065
        LowDiscSeq(804) = 0.607
        LowDiscSeq(805) = 0.6074
        LowDiscSeq(806) = 0.6079
        LowDiscSeq(807) = 0.6084
        LowDiscSeq(808) = 0.6088
        LowDiscSeq(809) = 0.6093
        LowDiscSeq(810) = 0.6097
        LowDiscSeq(811) = 0.6102
        LowDiscSeq(812) = 0.6107
        LowDiscSeq(813) = 0.6111
        LowDiscSeq(814) = 0.6116
        LowDiscSeq(815) = 0.612
        LowDiscSeq(816) = 0.6125
        LowDiscSeq(817) = 0.613
        LowDiscSeq(818) = 0.6135
        LowDiscSeq(819) = 0.6139
        LowDiscSeq(820) = 0.6144
        LowDiscSeq(821) = 0.6149
        LowDiscSeq(822) = 0.6154
        LowDiscSeq(823) = 0.6158
        LowDiscSeq(824) = 0.6163
        LowDiscSeq(825) = 0.6168
        LowDiscSeq(826) = 0.6173
        LowDiscSeq(827) = 0.6178
        LowDiscSeq(828) = 0.6183
        LowDiscSeq(829) = 0.6188
        LowDiscSeq(830) = 0.6193
        LowDiscSeq(831) = 0.6198
        LowDiscSeq(832) = 0.6203
        LowDiscSeq(833) = 0.6208
        LowDiscSeq(834) = 0.6213
        LowDiscSeq(835) = 0.6218
        LowDiscSeq(836) = 0.6223
        LowDiscSeq(837) = 0.6228
        LowDiscSeq(838) = 0.6233
        LowDiscSeq(839) = 0.6238
        LowDiscSeq(840) = 0.6243
        LowDiscSeq(841) = 0.6248
        LowDiscSeq(842) = 0.6253
        LowDiscSeq(843) = 0.6258
        LowDiscSeq(844) = 0.6264
        LowDiscSeq(845) = 0.6269
        LowDiscSeq(846) = 0.6274
        LowDiscSeq(847) = 0.6279
        LowDiscSeq(848) = 0.6285
        LowDiscSeq(849) = 0.629
        LowDiscSeq(850) = 0.6295
        LowDiscSeq(851) = 0.6301
        LowDiscSeq(852) = 0.6306
        LowDiscSeq(853) = 0.6312
        LowDiscSeq(854) = 0.6317
        LowDiscSeq(855) = 0.6323
        LowDiscSeq(856) = 0.6328
        LowDiscSeq(857) = 0.6334
        LowDiscSeq(858) = 0.6339
        LowDiscSeq(859) = 0.6345
        LowDiscSeq(860) = 0.635
        LowDiscSeq(861) = 0.6356
        LowDiscSeq(862) = 0.6362
        LowDiscSeq(863) = 0.6367
        LowDiscSeq(864) = 0.6373
        LowDiscSeq(865) = 0.6379
        LowDiscSeq(866) = 0.6384
        LowDiscSeq(867) = 0.639
        LowDiscSeq(868) = 0.6396
        LowDiscSeq(869) = 0.6402
        LowDiscSeq(870) = 0.6408
        LowDiscSeq(871) = 0.6414
        LowDiscSeq(872) = 0.642
        LowDiscSeq(873) = 0.6426
        LowDiscSeq(874) = 0.6432
        LowDiscSeq(875) = 0.6438
        LowDiscSeq(876) = 0.6444
        LowDiscSeq(877) = 0.645
        LowDiscSeq(878) = 0.6456
        LowDiscSeq(879) = 0.6462
        LowDiscSeq(880) = 0.6469
        LowDiscSeq(881) = 0.6475
        LowDiscSeq(882) = 0.6481
        LowDiscSeq(883) = 0.6487
        LowDiscSeq(884) = 0.6494
        LowDiscSeq(885) = 0.65
        LowDiscSeq(886) = 0.6507
        LowDiscSeq(887) = 0.6513
        LowDiscSeq(888) = 0.652
        LowDiscSeq(889) = 0.6526
        LowDiscSeq(890) = 0.6533
        LowDiscSeq(891) = 0.654
        LowDiscSeq(892) = 0.6546
        LowDiscSeq(893) = 0.6553
        LowDiscSeq(894) = 0.656
        LowDiscSeq(895) = 0.6567
        LowDiscSeq(896) = 0.6574
        LowDiscSeq(897) = 0.6581
        LowDiscSeq(898) = 0.6588
        LowDiscSeq(899) = 0.6595
        LowDiscSeq(900) = 0.6602
        LowDiscSeq(901) = 0.6609
        LowDiscSeq(902) = 0.6616
        LowDiscSeq(903) = 0.6623
        LowDiscSeq(904) = 0.6631
        LowDiscSeq(905) = 0.6638
        LowDiscSeq(906) = 0.6645
        LowDiscSeq(907) = 0.6653
        LowDiscSeq(908) = 0.666
        LowDiscSeq(909) = 0.6668
        LowDiscSeq(910) = 0.6676
        LowDiscSeq(911) = 0.6683
        LowDiscSeq(912) = 0.6691
        LowDiscSeq(913) = 0.6699
        LowDiscSeq(914) = 0.6707
        LowDiscSeq(915) = 0.6715
        LowDiscSeq(916) = 0.6723
        LowDiscSeq(917) = 0.6731
        LowDiscSeq(918) = 0.6739
        LowDiscSeq(919) = 0.6748
        LowDiscSeq(920) = 0.6756
        LowDiscSeq(921) = 0.6765
        LowDiscSeq(922) = 0.6773
        LowDiscSeq(923) = 0.6782
        LowDiscSeq(924) = 0.679
        LowDiscSeq(925) = 0.6799
        LowDiscSeq(926) = 0.6808
        LowDiscSeq(927) = 0.6817
        LowDiscSeq(928) = 0.6826
        LowDiscSeq(929) = 0.6835
        LowDiscSeq(930) = 0.6844
        LowDiscSeq(931) = 0.6854
        LowDiscSeq(932) = 0.6863
        LowDiscSeq(933) = 0.6873
        LowDiscSeq(934) = 0.6883
        LowDiscSeq(935) = 0.6892
        LowDiscSeq(936) = 0.6902
        LowDiscSeq(937) = 0.6912
        LowDiscSeq(938) = 0.6922
        LowDiscSeq(939) = 0.6933
        LowDiscSeq(940) = 0.6943
        LowDiscSeq(941) = 0.6954
        LowDiscSeq(942) = 0.6964
        LowDiscSeq(943) = 0.6975
        LowDiscSeq(944) = 0.6986
        LowDiscSeq(945) = 0.6997
        LowDiscSeq(946) = 0.7009
        LowDiscSeq(947) = 0.702
        LowDiscSeq(948) = 0.7032
        LowDiscSeq(949) = 0.7044
        LowDiscSeq(950) = 0.7056
        LowDiscSeq(951) = 0.7068
        LowDiscSeq(952) = 0.708
        LowDiscSeq(953) = 0.7093
        LowDiscSeq(954) = 0.7106
        LowDiscSeq(955) = 0.7119
        LowDiscSeq(956) = 0.7132
        LowDiscSeq(957) = 0.7146
        LowDiscSeq(958) = 0.716
        LowDiscSeq(959) = 0.7174
        LowDiscSeq(960) = 0.7188
        LowDiscSeq(961) = 0.7203
        LowDiscSeq(962) = 0.7218
        LowDiscSeq(963) = 0.7233
        LowDiscSeq(964) = 0.7248
        LowDiscSeq(965) = 0.7264
        LowDiscSeq(966) = 0.7281
        LowDiscSeq(967) = 0.7298
        LowDiscSeq(968) = 0.7315
        LowDiscSeq(969) = 0.7332
        LowDiscSeq(970) = 0.735
        LowDiscSeq(971) = 0.7369
        LowDiscSeq(972) = 0.7388
        LowDiscSeq(973) = 0.7408
        LowDiscSeq(974) = 0.7428
        LowDiscSeq(975) = 0.7449
        LowDiscSeq(976) = 0.7471
        LowDiscSeq(977) = 0.7494
        LowDiscSeq(978) = 0.7517
        LowDiscSeq(979) = 0.7541
        LowDiscSeq(980) = 0.7566
        LowDiscSeq(981) = 0.7593
        LowDiscSeq(982) = 0.762
        LowDiscSeq(983) = 0.7649
        LowDiscSeq(984) = 0.768
        LowDiscSeq(985) = 0.7712
        LowDiscSeq(986) = 0.7746
        LowDiscSeq(987) = 0.7782
        LowDiscSeq(988) = 0.782
        LowDiscSeq(989) = 0.7862
        ' Read for position 99 at width 100. The next entry used at that width, index 1000, jumps
        ' to 1.
        LowDiscSeq(990) = 0.7906
        LowDiscSeq(991) = 0.7955
        LowDiscSeq(992) = 0.8009
        LowDiscSeq(993) = 0.807
        LowDiscSeq(994) = 0.8138
        LowDiscSeq(995) = 0.8217
        LowDiscSeq(996) = 0.8312
        LowDiscSeq(997) = 0.843
        LowDiscSeq(998) = 0.8592
        LowDiscSeq(999) = 0.8851
        ' The last entry scales exactly to RightTail.
        LowDiscSeq(1000) = 1

        ' Replaces the shared curve with a new one of the requested width.
        ReDim DistributionCurve(WidthOfDistribution)
        For LoopOne = 0 To WidthOfDistribution
            ' Position k of width W reads entry Int(k * 1000 / W); at width 100, position 25 reads
            ' entry 250.
            ProbabilityFactor = Int((LoopOne * max_distribution_resolution) / WidthOfDistribution)
            DistributionCurve(LoopOne) = LowDiscSeq(ProbabilityFactor)

        Next
        ' Span between the tails; with tails 0.7 and 1.3 it is 0.6.
        ProbRange = RightTail - LeftTail
        For LoopOne = 0 To WidthOfDistribution
            ' With that span, entry 250's value of 0.4157 becomes 0.7 + 0.4157 * 0.6, about 0.949.
            DistributionCurve(LoopOne) = LeftTail + (DistributionCurve(LoopOne) * ProbRange)

        Next

    End Sub

    ''' <summary>
    ''' Builds the curve from a formula rather than a table: position k of Resolution gets the
    ''' square root of k / Resolution, mapped onto the tail span. Values crowd toward the top, so
    ''' uniform draws favour RightTail. With Resolution 100, position 25 gives 0.5, positions 25 to
    ''' 100 (76 of the 100) sit at or above the midpoint, and position 100 gives RightTail exactly.
    ''' Index 0 of the curve is left at 0.
    ''' </summary>
    Public Sub CreateRightRightAngleDistribution(ByVal Resolution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)
        'Low discrepancy right angle 'right' sided probability distribution function

        Dim LoopOne As Integer
        ' Local fractions indexed 1 to Resolution; index 0 is never filled.
        Dim LowDiscSeq(Resolution) As Double
        Dim ProbRange As Double

        ' Replaces the shared curve with Resolution + 1 zeroed entries before positions 1 onward
        ' are filled.
        ReDim DistributionCurve(Resolution)
        ' Used first as the step 1 / Resolution (0.01 at Resolution 100) and later as the tail
        ' span.
        ProbRange = 1 / Resolution
        For LoopOne = 1 To Resolution
            ' At Resolution 100, position 1 gives 0.1, position 25 gives 0.5, position 64 gives
            ' 0.8 and position 100 gives 1.
            LowDiscSeq(LoopOne) = (LoopOne * ProbRange) ^ (1 / 2)

        Next
        ' From here on, ProbRange holds the span between the tails instead of the step.
        ProbRange = RightTail - LeftTail
        For LoopOne = 1 To Resolution
            ' Fraction f becomes LeftTail + span * f; with tails 0.9 and 1.5, position 25 becomes
            ' 0.9 + 0.6 * 0.5 = 1.2.
            DistributionCurve(LoopOne) = LeftTail + (ProbRange * LowDiscSeq(LoopOne))

        Next
    End Sub
    ''' <summary>
    ''' Mirror of the right-sided builder: each fraction is 1 minus the square root of k /
    ''' Resolution, so values crowd toward LeftTail. With Resolution 100, position 100 gives
    ''' LeftTail exactly, position 25 gives the midpoint, and 76 of the 100 positions sit at or
    ''' below it. Position 1 gives 0.9 of the span, so RightTail itself is never produced.
    ''' </summary>
    Public Sub CreateLeftRightAngleDistribution(ByVal Resolution As Long, ByVal LeftTail As Double, ByVal RightTail As Double)
        'Low discrepancy right angle 'left' sided probability distribution function

        Dim LoopOne As Integer
        ' Local fractions indexed 1 to Resolution; index 0 stays unused.
        Dim LowDiscSeq(Resolution) As Double
        Dim ProbRange As Double

        ' New shared curve with Resolution + 1 entries; entry 0 stays 0.
        ReDim DistributionCurve(Resolution)
        ' Step of 1 / Resolution, later replaced by the tail span.
        ProbRange = 1 / Resolution
        For LoopOne = 1 To Resolution
            ' At Resolution 100, position 1 gives 0.9, position 36 gives 0.4 and position 100
            ' gives 0.
            LowDiscSeq(LoopOne) = 1 - ((ProbRange * LoopOne) ^ (1 / 2))

        Next
        ' ProbRange now becomes the span between the tails.
        ProbRange = RightTail - LeftTail
        For LoopOne = 1 To Resolution
            ' With tails 0.9 and 1.5, position 36 becomes 0.9 + 0.6 * 0.4 = 1.14.
            DistributionCurve(LoopOne) = LeftTail + (ProbRange * LowDiscSeq(LoopOne))

        Next
    End Sub

    ''' <summary>
    ''' Disposes the add-in when Project raises Shutdown while unloading it.
    ''' </summary>
    Private Sub ThisAddIn_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        Me.Dispose()
    End Sub

End Class
