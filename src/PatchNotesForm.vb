''' <summary>
''' Shows the program's release history in a form. When the form loads, it builds one multi-line
''' string of version headings, newest first, each followed by indented entries tagged Add, Fix or
''' Change. It puts that string in TextBox1 and moves the caret to the start. The close button's
''' handler only closes the form, so nothing is kept between showings and the text is rebuilt on
''' every load.
''' </summary>
Public Class PatchNotesForm

    ''' <summary>
    ''' Closing the form is the only action here; there is no state to save or confirm.
    ''' </summary>
    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The method name does not match the class, but the Handles MyBase.Load clause is what wires
    ''' it to the Load event, so renaming the method changes nothing. The text is built by repeated
    ''' concatenation; each += makes a new string, which costs little for a fixed list this short.
    ''' </summary>
    Private Sub frmPatchNotes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' ControlChars.NewLine is a carriage return plus line feed, the pair a Windows text box
        ' needs to break a line. Two of them after the heading leave one blank line before the
        ' first version.
        Dim sOutput As String = "TorreBex Performance Software" & ControlChars.NewLine & ControlChars.NewLine
        ' Releases are listed newest first. A new release goes here, with its heading and entries,
        ' above the current newest heading.
        sOutput += "Version 1.9.1:" & ControlChars.NewLine
        ' The padding lines up the tags' colons. Ten spaces plus a three-letter tag such as Fix
        ' makes 13 characters, so the colon lands in column 14. This only lines up in a monospaced
        ' font.
        sOutput += "          Fix: Fixed loading file with Blow Through active incorrectly reducing effected cylinder's staging." & ControlChars.NewLine
        sOutput += "Version 1.9.0:" & ControlChars.NewLine
        sOutput += "          Add: Added support for up to 6 stages." & ControlChars.NewLine
        sOutput += "          Fix: Fixed not being able to properly apply head spacers to tandem cylinders." & ControlChars.NewLine
        sOutput += "          Fix: Fixed loading in VVCP settings incorrectly when not changing VVCP units prior to save." & ControlChars.NewLine
        sOutput += "Version 1.8.2:" & ControlChars.NewLine
        sOutput += "          Fix: Fixed PV cards plot not generating for tandem cylinders." & ControlChars.NewLine
        sOutput += "Version 1.8.1:" & ControlChars.NewLine
        sOutput += "          Add: Added cylinder suction temperature to report." & ControlChars.NewLine
        sOutput += "          Fix: Fixed incorrect Cooler temperature listing on performance report." & ControlChars.NewLine
        sOutput += "          Fix: Fixed crash when going to cylinder selection screen with an existing cylinder." & ControlChars.NewLine
        sOutput += "          Fix: Fixed cylinder selection window from not converting steeple cylinder head end portion items to current units." & ControlChars.NewLine
        sOutput += "Version 1.8.0:" & ControlChars.NewLine
        ' Change gets seven spaces instead of ten because it is three letters longer, so its colon
        ' lands in the same column as Fix and Add.
        sOutput += "       Change: Updated server host for future updates." & ControlChars.NewLine
        sOutput += "Version 1.7.0:" & ControlChars.NewLine
        sOutput += "          Add: Added VRS cylinders (with Distance Piece type 3 support) to VRC line up." & ControlChars.NewLine
        sOutput += "Version 1.6.0:" & ControlChars.NewLine
        sOutput += "          Add: Distance Piece type 3 support for VRS frames (Admins-only)." & ControlChars.NewLine
        sOutput += "          Add: Generate ACI eRCM Kernel file." & ControlChars.NewLine
        sOutput += "          Fix: Fixed rod load/P-V Card calculations slight distortion where if the Zs was much less than the Zd (rare) then the Gas K would not be adjusted to show this, making a skinnier than should be P-V card." & ControlChars.NewLine
        sOutput += "          Fix: Fixed missing adjusted frame friction if a driver is selected with a rated speed less than frame rated speed. Will result in slightly less unit power in this unlikely scenario." & ControlChars.NewLine
        sOutput += "Version 1.5.5:" & ControlChars.NewLine
        sOutput += "       Change: Cooler load is now added to the compressor's predicated horsepower, rather than behaving as an engine derate." & ControlChars.NewLine
        sOutput += "Version 1.5.4:" & ControlChars.NewLine
        sOutput += "          Fix: Crash when trying to create point report with Blow Thru." & ControlChars.NewLine
        sOutput += "Version 1.5.3:" & ControlChars.NewLine
        sOutput += "          Fix: Point performance Stage Pressures, cylinder temperatures, and rod load values now convert correctly when using different output units." & ControlChars.NewLine
        sOutput += "Version 1.5.2:" & ControlChars.NewLine
        sOutput += "          Fix: Added missing steeple crank end cylinder for VCR2." & ControlChars.NewLine
        sOutput += "       Change: Increased VRU2 Max Load and Max Speed limits." & ControlChars.NewLine
        sOutput += "Version 1.5.1:" & ControlChars.NewLine
        sOutput += "          Fix: Unit set up always used Throw 1 weights." & ControlChars.NewLine
        sOutput += "Version 1.5.0:" & ControlChars.NewLine
        sOutput += "          Add: Actual Cubic Feet per Min added for Unit Flow and Stage Flow (using suction conditions)." & ControlChars.NewLine
        sOutput += "Version 1.4.4:" & ControlChars.NewLine
        sOutput += "          Fix: Incorrect MAWP and RDP for VRC 5.0 inch steeple cylinders." & ControlChars.NewLine
        sOutput += "Version 1.4.3:" & ControlChars.NewLine
        sOutput += "          Add: Clearance adjustment % can now go below 0 % to remove clearance." & ControlChars.NewLine
        sOutput += "Version 1.4.2:" & ControlChars.NewLine
        sOutput += "          Fix: Report no longer always shows throws 3 and 4 for 2 throw units." & ControlChars.NewLine
        sOutput += "          Fix: Performance Flow units were not being used correctly." & ControlChars.NewLine
        sOutput += "Version 1.4.1:" & ControlChars.NewLine
        sOutput += "          Fix: Manual balancing crashing." & ControlChars.NewLine
        sOutput += "Version 1.4.0:" & ControlChars.NewLine
        sOutput += "          Add: Added 4 throw frame." & ControlChars.NewLine
        sOutput += "Version 1.3.1:" & ControlChars.NewLine
        sOutput += "          Fix: Report showing wrong MAWP for multi stage cylinders." & ControlChars.NewLine
        sOutput += "Version 1.3.0:" & ControlChars.NewLine
        sOutput += "          Add: Administrator rights." & ControlChars.NewLine
        sOutput += "          Add: (Admin only) Software overrides for creating custom cylinders, frames." & ControlChars.NewLine
        ' The text box gets the finished string in a single assignment, replacing any earlier
        ' contents.
        Me.TextBox1.Text = sOutput
        ' Resetting the selection after the text is set leaves no text highlighted and puts the
        ' caret before the first character. With the caret there, the visible part of the box is
        ' the heading and the newest release.
        Me.TextBox1.SelectionStart = 0
        Me.TextBox1.SelectionLength = 0
    End Sub

End Class
