''' <summary>
''' Works as a small glossary form. The user types a term in TextBox1, the list s moves to the first
''' item that starts with that text, and an exact match against a fixed set of spellings rewrites
''' the box to the canonical term and shows its definition in d. Two String fields coordinate the
''' handlers. One stays unset until timer t first ticks, so early text changes are not looked up.
''' The other is 0 while TextBox1 has focus, when typing drives s, and 1 otherwise, when picking in
''' s copies the item into the box and runs the same exact-match lookup. Timer1 repaints an animated
''' gradient caption, and closing the form plays a fade-out through AnimateWindow.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds 0 while TextBox1 has focus and 1 after it loses focus. The numbers are stored in a
    ''' String and compared with 0 and 1 through implicit conversion. At 0 typing selects in s; at 1
    ''' selecting in s writes into TextBox1.
    ''' </summary>
    Dim is_text_box_text_change_handling_enable As String 'used for enable the handle textchange event
    ''' <summary>
    ''' Stays Nothing until timer t ticks and stores "ok". Until then TextBox1_TextChanged ignores
    ''' every change, so text written before that tick is neither searched nor answered with the
    ''' "Incorrect Item" box.
    ''' </summary>
    Dim is_textbox1_text_is_autochange As String 'used for bold the selected item

    'Declearing the Coonstants for the use of API functions
    Private Declare Function AnimateWindow Lib "user32" _
    (ByVal hwnd As Integer, _
    ByVal dwTime As Integer, _
        ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' Each constant is a separate bit of AnimateWindow's dwFlags, so Or combines them without
    ''' overlap; for example AW_HOR_NEGATIVE Or AW_BLEND gives &amp;H80002.
    ''' </summary>
    Private Const AW_HOR_POSITIVE = &H1
    Private Const AW_HOR_NEGATIVE = &H2
    Private Const AW_VER_POSITIVE = &H4
    Private Const AW_VER_NEGATIVE = &H8
    Private Const AW_CENTER = &H10
    Private Const AW_HIDE = &H10000
    Private Const AW_ACTIVATE = &H20000
    Private Const AW_SLIDE = &H40000
    Private Const AW_BLEND = &H80000

    Private ptfGradientStart As System.Drawing.PointF
    Private ptfGradientEnd As System.Drawing.PointF
    ''' <summary>
    ''' Horizontal position of the gradient's end point in Timer1_Tick. It starts at the Integer
    ''' default 0 and moves by intGradiantStep on each tick.
    ''' </summary>
    Protected intCurrentGradientShift As Integer
    ''' <summary>
    ''' The turning test in Timer1_Tick uses equality with 500 and -50. The step must therefore land
    ''' exactly on both values from the start of 0, or the shift would run past the ends and never
    ''' reverse.
    ''' </summary>
    Protected intGradiantStep As Integer = 5

    Dim winHide As Integer
    Dim winCenter As Integer
    Dim winActivate As Integer
    Dim winSlide As Integer
    Dim winBlend As Integer

    ''' <summary>
    ''' InitializeComponent creates the designer controls that every handler below uses, so nothing
    ''' may touch them before this call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' winCenter, winActivate and winSlide are never assigned, so they add 0. The flags come to
    ''' AW_HOR_NEGATIVE Or AW_HIDE Or AW_BLEND = &amp;H90002; without AW_HIDE, AnimateWindow fails
    ''' on a visible window.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        winBlend = AW_BLEND
        winHide = AW_HIDE
        ' AnimateWindow returns only after the 500 ms animation has played, so the window fades
        ' out before the close goes ahead.
        Call AnimateWindow(Me.Handle.ToInt32, 500, AW_HOR_NEGATIVE Or winHide Or winCenter Or winActivate Or winSlide Or winBlend)
    End Sub

    ''' <summary>
    ''' Runs on every edit of TextBox1, including the edits this method and s_SelectedIndexChanged
    ''' make. Assigning a different spelling to TextBox1.Text raises TextChanged again, so the
    ''' method re-enters itself with the canonical term before the outer call continues.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' With On Error Resume Next, an exception in any statement is skipped and execution
        ' carries on with the next statement, so one failed step does not stop the rest of the
        ' lookup.
        On Error Resume Next  'avoiding to show the errors when user enter uncertain charactor
        ' Nothing below runs until timer t has stored "ok".
        If is_textbox1_text_is_autochange = "ok" Then
            ' The search runs only while TextBox1 has focus (flag 0), when the typed text leads
            ' and s follows. When the text came from s (flag 1) the search is skipped, so a
            ' selection in s is not moved again.
            If is_text_box_text_change_handling_enable = 0 Then
                Dim foundIndex As Integer
                ' FindString does a case-insensitive prefix match that starts just after the
                ' current selection and wraps round. So with "CD ROM" selected, typing "c" moves
                ' on to "Client" instead of staying put. It returns ListBox.NoMatches when no item
                ' starts with the text.
                foundIndex = s.FindString(TextBox1.Text, s.SelectedIndex) 'searching for the items which user typed in the textbox
                If foundIndex <> ListBox.NoMatches Then
                    ' Setting SelectedIndex raises s_SelectedIndexChanged. That handler writes
                    ' back to TextBox1 only when the flag is 1, so this does not loop while the
                    ' user types.
                    s.SelectedIndex = foundIndex 'bold the selected item
                Else
                    ' Example: typing "q" when no item starts with q shows this message. SelectAll
                    ' lets the next keystroke replace the text, and clearing d makes d_TextChanged
                    ' put in the credit line.
                    MsgBox("Incorrect Item Searched.", MsgBoxStyle.Critical, "TORVOTIA Text searcher")
                    TextBox1.SelectAll()
                    d.Text = ""
                End If
            End If
            ' Empty text, for example after deleting everything or clearing the placeholder, puts
            ' the list back on its first item whatever the focus flag is.
            If TextBox1.Text = "" Then
                s.SelectedIndex = 0
            End If
            ' Each term has its own If rather than an ElseIf, and the comparisons are exact and
            ' case-sensitive, so "Adsl" matches nothing. A match writes the canonical spelling
            ' back and puts the definition into d. No canonical term equals a spelling in another
            ' term's If, so the later tests find nothing more. A partial entry such as "ADS"
            ' matches nothing, and d keeps its previous text.
            If TextBox1.Text = "ADSL" Or TextBox1.Text = "adsl" Then
                TextBox1.Text = "ADSL"
                d.Text = "ADSL is known as Asymmetric Digital Subscriber Line. It uses the exiting telephone wiring found in almost every Home & Office to provide a faster connection to the Internet. It allows you to receive & send information."
            End If
            ' Only these two exact strings select this entry; the lowercase form is spelled
            ' "programmes", unlike the canonical "Programes".
            If TextBox1.Text = "Anti-Virus Programes" Or TextBox1.Text = "anti-virus programmes" Then
                TextBox1.Text = "Anti-Virus Programes"
                d.Text = "Anti-Virus Programes are uses to Protect Computers from Virus* (* see Virus)."
            End If
            If TextBox1.Text = "Virus" Or TextBox1.Text = "virus" Then
                TextBox1.Text = "Virus"
                d.Text = "Virus is a program that disrupts the normal operation of computer. Also they erase all important data & going through the Internet, Network & Removable Devices* (* see Removable Devices) etc. But we can prevent this with a fully updated Anti-Virus* Softwares. (* see Anti-Virus Programs.)"
            End If
            If TextBox1.Text = "Application Softwares" Or TextBox1.Text = "application softwares" Then
                TextBox1.Text = "Application Softwares"
                d.Text = "Application Softwares are uses to accomplish specific tasks to be undertaken. ex: Word processors,Presentation creators etc."
            End If
            If TextBox1.Text = "BPS" Or TextBox1.Text = "bps" Then
                TextBox1.Text = "BPS"
                d.Text = "BPS known as Bits per Second. It is a Measurement of the speed which data is sent & received by computer via Modem*. (* see Modem)"
            End If
            If TextBox1.Text = "Broadband" Or TextBox1.Text = "broadband" Then
                TextBox1.Text = "Broadband"
                d.Text = "It's a type of high-speed internet connection capable of speeds up to 40times faster than conventional *modems. (* see Modems)"
            End If
            ' Three spellings, including the mixed "CD rom", all normalize to "CD ROM".
            If TextBox1.Text = "CD ROM" Or TextBox1.Text = "CD rom" Or TextBox1.Text = "cd rom" Then
                TextBox1.Text = "CD ROM"
                d.Text = "CD Roms are known as ''Compact Disk - Read Only Memory''. CD ROMs are cheap to produce and are often used to distribute software & multimedia. Latest CD ROMs' storage capability is about 800 MB or higher."
            End If
            If TextBox1.Text = "CPU" Or TextBox1.Text = "cpu" Then
                TextBox1.Text = "CPU"
                d.Text = "CPU known as ''Central Processing Unit''. It handles the main management functions of computer. CPU is measured in megahertz (MHz) or gigahertz (GHz)."
            End If
            ' The misspelling "Cilent" is accepted too and rewritten to "Client".
            If TextBox1.Text = "Client" Or TextBox1.Text = "client" Or TextBox1.Text = "Cilent" Then
                TextBox1.Text = "Client"
                d.Text = "Client network is the most efficient way to connect multiple computers to share information. A client is any computer that can access the information stored in computer."
            End If
            If TextBox1.Text = "Server" Or TextBox1.Text = "server" Then
                TextBox1.Text = "Server"
                d.Text = "Server network is the most efficient way to connect multiple computers to share information. A server is the Central computer that stores everyone's files."
            End If
            If TextBox1.Text = "DVD ROM" Or TextBox1.Text = "dvd rom" Then
                TextBox1.Text = "DVD ROM"
                d.Text = "DVD ROM known as Digital Versatile Disc - Read Only Memory. DVD ROM is similar to a *CD ROM (* see CD ROM). But with more storage capability. This Disks require DVD drives for Read/Write."
            End If
            If TextBox1.Text = "E- Commerce" Or TextBox1.Text = "electronic commerce" Or TextBox1.Text = "e-commerce" Then
                TextBox1.Text = "E- Commerce"
                d.Text = "It is known as ''e-commerce''.The buying & selling of goods and services using Internet. It involves product display via a web site, online ordering & inventory management, marketing & sales."
            End If
            If TextBox1.Text = "E- mail" Or TextBox1.Text = "e-mail" Then
                TextBox1.Text = "E- mail"
                d.Text = "E-mail is known as Electronic Mail. It can Send & receive messages & attachments through a computer network. It's in free & easy."
            End If
            If TextBox1.Text = "Floppy Disk" Or TextBox1.Text = "floppy disk" Then
                TextBox1.Text = "Floppy Disk"
                d.Text = "A removable disk that stores information magnetically. It's use is very restricted by its relatively small capacity usually 2MB."
            End If
            If TextBox1.Text = "Format" Or TextBox1.Text = "format" Then
                TextBox1.Text = "Format"
                d.Text = "This process is used to delete all data currently stored & set to read & write information with a computer."
            End If
            ' The full word in either first-letter case normalizes to the abbreviation: typing
            ' "gigabyte" leaves "GB" in the box with its definition in d.
            If TextBox1.Text = "GB" Or TextBox1.Text = "gb" Or TextBox1.Text = "gigabyte" Or TextBox1.Text = "Gigabyte" Then
                TextBox1.Text = "GB"
                d.Text = "GB is known as Gigabyte. 1 GB = 1024 MB. Gigabyte is often abbreviated to G or GB or, in speech, to ''gig''."
            End If
            If TextBox1.Text = "GUI" Or TextBox1.Text = "gui" Then
                TextBox1.Text = "GUI"
                d.Text = "GUI known as Graphical User Interface. GUI is pronounced as ''GOOEY''. A computer OS* (* see OS) using pictures, graphics & icons, designed to make the computer more user friendly. Classic UNIX & MS-Dos etc. are not GUIs. Windows & Macintosh systems present a graphical environment, where options can be selected by clicking on pictures."
            End If
            ' "Hard Drive" and "hard drive" become "Hard Disk". The lowercase "hard disk" is not
            ' listed, so it matches nothing here.
            If TextBox1.Text = "Hard Disk" Or TextBox1.Text = "Hard Drive" Or TextBox1.Text = "hard drive" Then
                TextBox1.Text = "Hard Disk"
                d.Text = "A permanent data storage area that holds all of the electronic information & softwares on computer. It's a primary device for computer to store data. Latest Hard Drives created with more Storage capability. The main hard disk is usually referred to as the ''C'' drive or ''C:\''."
            End If
            If TextBox1.Text = "Zip Drive" Or TextBox1.Text = "zip drive" Then
                TextBox1.Text = "Zip Drive"
                d.Text = "A high-capacity floppy disk drive which developed by Lomega Corporation. Zip disks are slightly larger than conventional floppy disks and thick. It can hold usually 300MB of data."
            End If
            If TextBox1.Text = "Hardware" Or TextBox1.Text = "hardware" Then
                TextBox1.Text = "Hardware"
                d.Text = "Hardware is the electronic components, boards, peripherals & computer equipment that make up a computer system. Softwears can control these objects."
            End If
            ' "IT" is rewritten to "ICT". No lowercase forms are listed for this entry.
            If TextBox1.Text = "ICT" Or TextBox1.Text = "IT" Then
                TextBox1.Text = "ICT"
                d.Text = "known as Information Communication Technology is the technology  required for information processing. In particular, it relates to the use of electronic computer to convert, store, process transmit & retrieve information."
            End If
            If TextBox1.Text = "Input device" Or TextBox1.Text = "input device" Or TextBox1.Text = "Input Device" Then
                TextBox1.Text = "Input device"
                d.Text = "A device which uses to enter commands/information into computer. Ex: Mouse, Trackball, Touch pad, Light pen, Joystick, Modem, Scanner, Digital Cameras, Microphones & Keyboard etc."
            End If
            If TextBox1.Text = "Input/Output device" Or TextBox1.Text = "input/output device" Then
                TextBox1.Text = "Input/Output device"
                d.Text = "This technology works as both an input and as output device. Ex: Touch screen (Hardware) & Speech Recognition program (Softwares) etc."
            End If
            ' "Intranet" and "Intrnet" are both rewritten to "Internet".
            If TextBox1.Text = "Internet" Or TextBox1.Text = "Internet" Or TextBox1.Text = "Intranet" Or TextBox1.Text = "Intrnet" Then
                TextBox1.Text = "Internet"
                d.Text = "The biggest computer network in the world. In business; Internet is uses to online shopping, advertise etc. E-mail is also depended on Internet."
            End If
            If TextBox1.Text = "LAN" Or TextBox1.Text = "lan" Then
                TextBox1.Text = "LAN"
                d.Text = "It is known as Local Area Network. Several computers connected together so they can share files & computer equipments as well as exchange e-mail."
            End If
            If TextBox1.Text = "Main-Frame Computer" Or TextBox1.Text = "main frame computer" Then
                TextBox1.Text = "Main-Frame Computer"
                d.Text = "A high-level computer designed for intensive computational tasks & used by large corporations. They are connected to computers via terminal."
            End If
            If TextBox1.Text = "Minicomputer" Or TextBox1.Text = "mini computer" Or TextBox1.Text = "Mini Computer" Then
                TextBox1.Text = "Minicomputer"
                d.Text = "A mid-sized which capable of supporting about 4 - 200 users simultaneously."
            End If
            If TextBox1.Text = "Memory" Or TextBox1.Text = "memory" Then
                TextBox1.Text = "Memory"
                d.Text = "Temporary storage area within the Computer. Computer couldn't work without memory. 1 Bit = 8 Bytes ; 1024 Bytes = 1 Kilobyte ; 1024 Kilobytes = 1 Megabytes ; 1024 Megabytes = 1 Gigabyte.(see Also RAM)"
            End If
            If TextBox1.Text = "Modem" Or TextBox1.Text = "modem" Then
                TextBox1.Text = "Modem"
                d.Text = "A device that uses for Internet. Faster modem-Faster communication. Generally modems are in 3 types: ~ PC Card  ~ External  ~ Internal. Short for: MOdulator, DEModulater."
            End If
            ' All six monitor spellings, CRT and LCD variants included, collapse to "Monitor".
            If TextBox1.Text = "Monitor" Or TextBox1.Text = "CRT monitor" Or TextBox1.Text = "monitor" Or TextBox1.Text = "crt monitor" Or TextBox1.Text = "LCD monitor" Or TextBox1.Text = "lcd monitor" Then
                TextBox1.Text = "Monitor"
                d.Text = "The Screen to display device attached to the computer. There are 3 types: # CRT - Cathode Ray Tube (Very long & uses more Electricity like TVs.)  # LCD - Liquid Crystal Display (Very thick & uses Low electricity. But not cheaper in cost.)"
            End If
            If TextBox1.Text = "OS" Or TextBox1.Text = "os" Or TextBox1.Text = "Operating System" Then
                TextBox1.Text = "OS"
                d.Text = "OS is known as Operating System. Software that is the master control program that keeps everything flowing smoothly inside computer. It controls and launches applications, allocates storage, handles interface to peripheral hardware and presents a default interface to the User when no application program is running. Ex: Windows (95/98/2000/XP/Vista etc.) & OS/2 etc."
            End If
            If TextBox1.Text = "Output Device" Or TextBox1.Text = "Output device" Or TextBox1.Text = "output device" Then
                TextBox1.Text = "Output Device"
                d.Text = "A device to which the computer sends its information in a form we can understand. Ex: Monitor, Printer, Plotter, Speakers, Headphones etc."
            End If
            If TextBox1.Text = "PC" Or TextBox1.Text = "pc" Then
                TextBox1.Text = "PC"
                d.Text = "An affordable, stand-alone computer which designed for use by one person at a time."
            End If
            If TextBox1.Text = "Plotter" Or TextBox1.Text = "plotter" Then
                TextBox1.Text = "Plotter"
                d.Text = "A large printer that generates high quality documents by moving ink pens over the surface of a page. Also called an X-Y plotter. This is used by engineers & architects."
            End If
            ' Plain, ink jet and laser printer spellings all collapse to the single entry
            ' "Printer".
            If TextBox1.Text = "Printer" Or TextBox1.Text = "printer" Or TextBox1.Text = "Ink Jet printer" Or TextBox1.Text = "inkjet printer" Or TextBox1.Text = "ink jet printer" Or TextBox1.Text = "Laser printer" Or TextBox1.Text = "laser printer" Then
                TextBox1.Text = "Printer"
                d.Text = "A device that produces a paper-copy of the information on Screen. Ink Jet Printer produces high-quality documents for relatively cost. It works by squiring tiny drops of ink on to paper.  Laser Printer have high-speed and cheaper in printing. It works with Laser beam to form images on a page."
            End If
            If TextBox1.Text = "RAM" Or TextBox1.Text = "ram" Then
                TextBox1.Text = "RAM"
                d.Text = "Ram is known as Random Access Memory. Electronic memory that temporary stores information inside a computer. The amount of RAM determines the number of programs run at once and speed of computer. All data (which stored in RAM) are disappear when lose power. Ex: SD Rams, DDR Rams"
            End If
            If TextBox1.Text = "ROM" Or TextBox1.Text = "rom" Then
                TextBox1.Text = "ROM"
                d.Text = "A type of memory that permanently stores information, even when the power is turned off. Also CDs and DVDs are a form of ROM. (CD ROM / DVD ROM)"
            End If
            If TextBox1.Text = "Removable Storage Device" Or TextBox1.Text = "removable storage device" Then
                TextBox1.Text = "Removable Storage Device"
                d.Text = "Storage media that are easily removed from System and share with another Computers. Ex: CD, DVD, Pen Drives, Flash Drives, Chips, Zip Tapes, Floppy disks etc."
            End If
            If TextBox1.Text = "Password" Or TextBox1.Text = "password" Then
                TextBox1.Text = "Password"
                d.Text = "A secret code which computer users sets system to protect their data with other persons/hackers."
            End If
            If TextBox1.Text = "Firewall" Or TextBox1.Text = "firewall" Then
                TextBox1.Text = "Firewall"
                d.Text = "Special Software/Hardware designed to protect a private computer from unauthorized access. Latest Microsoft Operating Systems have a Firewall Program."
            End If

            ' Like the other entries, only the capitalized and the all-lowercase forms are
            ' recognized.
            If TextBox1.Text = "Telex" Or TextBox1.Text = "telex" Then
                TextBox1.Text = "Telex"
                d.Text = "Data Input through a keyboard that is received via a telephone line in printed format in another place."
            End If
            If TextBox1.Text = "WAN" Or TextBox1.Text = "wan" Then
                TextBox1.Text = "WAN"
                d.Text = "WAN is known as Wide Area Network. Several Computers connected together over high-speed, long distance communication cables or satellites. Ex: Internet"
            End If
            If TextBox1.Text = "WWW" Or TextBox1.Text = "www" Then
                TextBox1.Text = "WWW"
                d.Text = "WWW is known as World Wide Web. A way of accessing the information published to the Internet in the form of text/graphics/sound on web pages that make up ''web sites''."
            End If
            If TextBox1.Text = "Bit" Or TextBox1.Text = "bit" Then
                TextBox1.Text = "Bit"
                d.Text = "Bits are used to measure RAM or Drive Storage capability. BIT is the smallest component in one of two states which forming a binary code."
            End If
            If TextBox1.Text = "Byte" Or TextBox1.Text = "byte" Then
                TextBox1.Text = "Byte"
                d.Text = "Bytes are used to measure RAM or Drive Storage capability. 1 Bit* = 8 Bytes.    (* see Bit)"
            End If
            ' "Kilo Byte" and "kilo byte" normalize to "KB", so the box always shows the
            ' abbreviation.
            If TextBox1.Text = "KB" Or TextBox1.Text = "kb" Or TextBox1.Text = "Kilo Byte" Or TextBox1.Text = "kilo byte" Then
                TextBox1.Text = "KB"
                d.Text = "KB is known as Kilo Byte. KBs are used to measure RAM or Drive Storage capability. 1024 Bytes* = 1 KB.    (* see Byte.)"
            End If
            If TextBox1.Text = "MB" Or TextBox1.Text = "mb" Or TextBox1.Text = "Mega Byte" Or TextBox1.Text = "mega byte" Then
                TextBox1.Text = "MB"
                d.Text = "MB is known as Mega Byte. MBs are used to measure RAM or Drive Storage capability. 1024 KB* = 1 MB.    (* see KB.)"
            End If
            ' Last entry. By the time the outer call reaches here, any re-entrant call triggered
            ' by a match above has already finished and set d.
            If TextBox1.Text = "TB" Or TextBox1.Text = "tb" Or TextBox1.Text = "Terra Byte" Or TextBox1.Text = "terra byte" Then
                TextBox1.Text = "TB"
                d.Text = "TB is known as Terra Byte. TBs are used to measure RAM or Drive Storage capability."
            End If
        End If
    End Sub

    ''' <summary>
    ''' With the flag at 1 (TextBox1 not focused), picking an item copies it into TextBox1 and
    ''' raises TextBox1_TextChanged. That call skips the search but still runs the exact-match
    ''' chain, so an item whose text is one of the listed spellings shows its definition in d.
    ''' </summary>
    Private Sub s_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s.SelectedIndexChanged
        If is_text_box_text_change_handling_enable = 1 Then
            TextBox1.Text = s.SelectedItem
        End If
    End Sub
    ''' <summary>
    ''' Clicking removes the gray placeholder so typing starts empty, or selects existing text so
    ''' the next keystroke replaces it. Clearing d lets d_TextChanged show the credit line.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        TextBox1.ForeColor = Color.Black
        If TextBox1.Text <> "<Search Text Here.>" Then
            TextBox1.SelectAll()
        Else
            TextBox1.Text = ""
        End If
        d.Text = ""
    End Sub

    ''' <summary>
    ''' Handles the placeholder the same way as the click. It also sets the flag to 0, so from now
    ''' on typed text drives s instead of s driving the box. Clearing the placeholder raises
    ''' TextChanged with empty text, which resets s to its first item once t has ticked.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.ForeColor = Color.Black
        If TextBox1.Text <> "<Search Text Here.>" Then
            TextBox1.SelectAll()
        Else
            TextBox1.Text = ""
        End If
        is_text_box_text_change_handling_enable = 0
    End Sub

    ''' <summary>
    ''' The flag goes back to 1 first, so picks in s write into TextBox1 again. Writing the
    ''' placeholder raises TextChanged, but with the flag at 1 no search runs, and the placeholder
    ''' matches none of the terms.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        is_text_box_text_change_handling_enable = 1
        If TextBox1.Text = "" Then
            TextBox1.ForeColor = Color.Gray
            TextBox1.Text = "<Search Text Here.>"
            d.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The gray placeholder is written here. TextBox1_TextChanged ignores this change as long as
    ''' timer t has not yet ticked.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Select()
        TextBox1.ForeColor = Color.Gray
        TextBox1.Text = "<Search Text Here.>"

    End Sub

    ''' <summary>
    ''' Disabling the timer on its first tick makes it fire once only. The flag is set a single time
    ''' and every later edit goes through the lookup.
    ''' </summary>
    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick
        t.Enabled = False
        is_textbox1_text_is_autochange = "ok"   'textbox1.text has ok valu, we can detect text change if change doing throe the mouse or key press..

    End Sub

    ''' <summary>
    ''' Either key on its own triggers the message: pressing Ctrl shows it before any C arrives, and
    ''' a plain C shows it too.
    ''' </summary>
    Private Sub d_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles d.KeyDown
        If e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.C Then
            MsgBox("Text Coping not allowed. All Rights Reserved.", MsgBoxStyle.Critical, "Garberio Brivafen Warnings")
        End If
    End Sub

    ''' <summary>
    ''' Right-clicks on d, on the form and on s all open g. Only the right button is checked, and
    ''' other buttons do nothing here.
    ''' </summary>
    Private Sub d_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDown
        If e.Button = MouseButtons.Right Then
            g.Show(d, d.Location)
        End If
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Right Then
            g.Show(Me, Cursor.Position)
        End If
    End Sub

    Private Sub s_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles s.MouseDown
        If e.Button = MouseButtons.Right Then
            g.Show(s, Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' Draws the caption straight onto the form with CreateGraphics. Such drawing is not kept when
    ''' the form repaints, so it is drawn again on every tick. The local g hides the form member of
    ''' the same name inside this method.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim g As Graphics = Me.CreateGraphics()
        Dim f As New Font("Tahoma", 16, FontStyle.Underline, GraphicsUnit.Point)
        Dim strText As String = "Garberio Brivafen Creations"
        Dim szeTextSize As New SizeF(g.MeasureString(strText, f))
        Dim ptfTextStartPoint As New PointF(8, 400)

        ' The gradient runs from Thistle at (0,0) to the form's back colour at (shift,200). The
        ' two points never coincide because their y values differ by 200, even when the shift is
        ' 0. Moving the end point's x on each tick slides the colour band across the text drawn at
        ' (8,400).
        Dim ptfGradientStart As New PointF(0, 0)
        Dim ptfGradientEnd As New PointF(intCurrentGradientShift, 200)

        Dim linearGradientBrush As New Drawing2D.LinearGradientBrush( _
            ptfGradientStart, _
            ptfGradientEnd, _
            Color.Thistle, _
            Me.BackColor)

        g.DrawString(strText, f, linearGradientBrush, ptfTextStartPoint)
        ' The graphics, font and brush are created anew on each tick, so each is disposed here to
        ' release its GDI resources before the next tick.
        g.Dispose()
        f.Dispose()
        linearGradientBrush.Dispose()

        ' Trace: from 0 the shift climbs by 5 and reaches 500 after 100 ticks. It then falls by 5
        ' and reaches -50 after another 110 ticks, then climbs again, so it bounces between -50
        ' and 500.
        intCurrentGradientShift += intGradiantStep
        If intCurrentGradientShift = 500 Then
            intGradiantStep = -5 ' It's time to go the other way
        ElseIf intCurrentGradientShift = -50 Then
            intGradiantStep = 5
        End If

    End Sub

    ''' <summary>
    ''' Whenever d is emptied, by the no-match path, a click in TextBox1 or the box losing focus
    ''' while empty, the credit line takes its place. Setting it raises TextChanged again, but the
    ''' text is no longer empty, so the recursion stops after one step.
    ''' </summary>
    Private Sub d_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d.TextChanged
        If d.Text = "" Then
            d.Text = "                       Garberio Brivafen Creations."
        End If
    End Sub
End Class
