''' <summary>
''' The TCP/IP address box on FrmMain's tool bar. Its address is the setting IP地址: it is loaded
''' when the control is created, after the form's designer has set its own address, and saved back
''' when the user changes it (the settings are written at exit).
''' </summary>
Public Class IpAddr

    ''' <summary>Raised when the user changes the address.</summary>
    Public Event IpAddr_ValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Public Property Addr1() As Long
        Get
            Return Val(TextBox1.Text)
        End Get
        Set(ByVal value As Long)
            TextBox1.Text = value
        End Set
    End Property

    Public Property Addr2() As Long
        Get
            Return Val(TextBox2.Text)
        End Get
        Set(ByVal value As Long)
            TextBox2.Text = value
        End Set
    End Property

    Public Property Addr3() As Long
        Get
            Return Val(TextBox3.Text)
        End Get
        Set(ByVal value As Long)
            TextBox3.Text = value
        End Set
    End Property

    Public Property Addr4() As Long
        Get
            Return Val(TextBox4.Text)
        End Get
        Set(ByVal value As Long)
            TextBox4.Text = value
        End Set
    End Property

    ''' <summary>The address as dotted text, e.g. "127.0.0.1".</summary>
    Public Property IpAddress() As String
        Get
            Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
        End Get
        Set(ByVal value As String)
            Dim a() As String = value.Split("."c)
            TextBox1.Text = a(0)
            TextBox2.Text = a(1)
            TextBox3.Text = a(2)
            TextBox4.Text = a(3)
        End Set
    End Property

    Private Sub TextBox_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Validated, TextBox2.Validated, TextBox3.Validated, TextBox4.Validated
        ' Each part is a number from 0 to 255.
        CType(sender, TextBox).Text = Math.Min(255, CLng(Val(CType(sender, TextBox).Text)))
        If IpAddress <> My.Settings.IP地址 Then
            My.Settings.IP地址 = IpAddress
            RaiseEvent IpAddr_ValueChange(Me, EventArgs.Empty)
        End If
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown, TextBox2.KeyDown, TextBox3.KeyDown, TextBox4.KeyDown
        If e.KeyCode = Keys.Enter Then TextBox_Validated(sender, e)
    End Sub

End Class
