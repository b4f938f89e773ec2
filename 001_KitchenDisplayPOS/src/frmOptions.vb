' Reads and writes the program's settings under a key in HKLM\Software whose path includes
' frmMain.programFiles. The settings are a refresh interval, a server address and a two-way choice
' stored as PrinterID. On load, loadSettings fills the controls, or shows defaults when
' isFirstTime finds no stored PrinterID. The two check boxes act as an exclusive pair, kept in
' step by their CheckedChanged handlers. OK writes all three values, while Cancel during a first
' run ends the whole application.
Imports Microsoft.Win32
Public Class frmOptions
    ''' <summary>
    ''' Set to 1 while chk2_1's handler changes chk2_2, so that chk2_1's handler returns at once if
    ''' it is raised again during that change.
    ''' </summary>
    Private goThroughCheck As Integer = 0

    Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub frmOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means this form instance cannot be shown again after it closes.
        Me.Dispose()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadSettings()
    End Sub

    Private Sub t_serverIP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_serverIP.GotFocus
        t_serverIP.BackColor = Color.FromArgb(0, 173, 238)
        t_serverIP.SelectAll()
    End Sub

    Private Sub t_serverIP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_serverIP.LostFocus
        t_serverIP.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_refresh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_refresh.GotFocus
        t_refresh.BackColor = Color.FromArgb(0, 173, 238)
        t_refresh.SelectAll()
    End Sub

    Private Sub t_refresh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_refresh.KeyPress
        Me.checkIfNumberIsInteger(sender, e)
    End Sub

    Private Sub t_refresh_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_refresh.LostFocus
        t_refresh.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub chk2_1CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk2_1.CheckedChanged
        ' Only this handler sets the colours. When the user clicks chk2_2, chk2_2's handler flips
        ' chk2_1, and that change runs this code with the guard at 0.
        If goThroughCheck = 0 Then
            If chk2_1.Checked = True Then
                goThroughCheck = 1
                chk2_1.ForeColor = Color.FromArgb(0, 173, 238)
                chk2_2.ForeColor = Color.White
                chk2_2.Checked = False
                goThroughCheck = 0
            Else 'checked=false
                goThroughCheck = 1
                chk2_1.ForeColor = Color.White
                chk2_2.ForeColor = Color.FromArgb(0, 173, 238)
                chk2_2.Checked = True
                goThroughCheck = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler only mirrors the state onto chk2_1, leaving the colouring to chk2_1's handler.
    ''' </summary>
    Private Sub chk2_2CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk2_2.CheckedChanged
        If chk2_2.Checked = True Then
            chk2_1.Checked = False
        Else 'checked=false
            chk2_1.Checked = True
        End If
    End Sub

    Sub checkIfNumberIsInteger(ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Keys.D0 to Keys.D9 are codes 48 to 57, the same as the characters '0' to '9'. Every
        ' other key is suppressed, and backspace (8) is then let through again.
        If (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        End If
    End Sub

    Sub loadSettings()
        ' chk2_1 is checked first as the default, and a stored PrinterID of "1" unchecks it below,
        ' which in turn checks chk2_2.
        chk2_1.Checked = True
        If isFirstTime() = 1 Then
            t_refresh.Text = 300
        Else
            ' If the key or a value cannot be read, the exception is swallowed and the controls
            ' keep their current contents.
            Try
                Dim reg As RegistryKey
                reg = Registry.LocalMachine.OpenSubKey("Software" & frmMain.programFiles & "\ElroDex\MonitorPOS", False)
                If reg.GetValue("PrinterID") = "1" Then
                    chk2_1.Checked = False
                End If
                t_refresh.Text = reg.GetValue("Interval")
                ' "." is the stored marker for "no server" and is shown to the user as a blank
                ' field.
                If reg.GetValue("ServerIP") = "." Or reg.GetValue("ServerIP") = "" Then
                    t_serverIP.Text = ""
                Else
                    t_serverIP.Text = reg.GetValue("ServerIP")
                End If
                reg.Close()

            Catch ex As Exception

            End Try
        End If
    End Sub

    Function isFirstTime() As Integer
        Dim rt As RegistryKey
        Dim pid As String = ""
        Dim isFT As Integer = 0
        Try
            ' A missing key returns Nothing, so GetValue throws, and the Catch block treats that
            ' as a first run too.
            rt = Registry.LocalMachine.OpenSubKey("Software" & frmMain.programFiles & "\ElroDex\MonitorPOS", False)
            pid = rt.GetValue("PrinterID")
            rt.Close()
            If pid = "" Then
                isFT = 1
            End If
        Catch ex As Exception
            isFT = 1
        End Try
        Return isFT
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim rt As RegistryKey
        rt = Registry.LocalMachine.CreateSubKey("Software" & frmMain.programFiles & "\ElroDex\MonitorPOS")
        Dim refresh As String = t_refresh.Text
        ' A blank or "0" interval is saved as "5".
        If refresh = "" Or refresh = "0" Then refresh = "5"
        ' PrinterID "0" means chk2_1 and "1" means chk2_2, matching what loadSettings reads back.
        If chk2_1.Checked = True Then
            rt.SetValue("PrinterID", "0")
        Else
            rt.SetValue("PrinterID", "1")
        End If
        rt.SetValue("Interval", refresh)
        If t_serverIP.Text = "." Or t_serverIP.Text = "" Then
            rt.SetValue("ServerIP", ".")
        Else
            rt.SetValue("ServerIP", t_serverIP.Text)
        End If
        rt.Close()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' On a first run nothing has been saved yet, so cancelling ends the application instead of
        ' only closing the form.
        If isFirstTime() = 1 Then
            End
        Else
            Me.Close()
        End If
    End Sub
End Class
