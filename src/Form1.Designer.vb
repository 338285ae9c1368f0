Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents webBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtField2 As System.Windows.Forms.TextBox
    Friend WithEvents txtField1 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.webBrowser = New AxSHDocVw.AxWebBrowser()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtField2 = New System.Windows.Forms.TextBox()
        Me.txtField1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.webBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'webBrowser
        '
        Me.webBrowser.Enabled = True
        Me.webBrowser.Location = New System.Drawing.Point(8, 8)
        Me.webBrowser.OcxState = CType(resources.GetObject("webBrowser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.webBrowser.Size = New System.Drawing.Size(536, 200)
        Me.webBrowser.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(392, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Fill In Fields from textboxes and submit"
        '
        'txtField2
        '
        Me.txtField2.Location = New System.Drawing.Point(160, 232)
        Me.txtField2.Name = "txtField2"
        Me.txtField2.Size = New System.Drawing.Size(136, 20)
        Me.txtField2.TabIndex = 2
        Me.txtField2.Text = ""
        '
        'txtField1
        '
        Me.txtField1.Location = New System.Drawing.Point(8, 232)
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Size = New System.Drawing.Size(136, 20)
        Me.txtField1.TabIndex = 3
        Me.txtField1.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Field 1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Field 2"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 294)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtField1)
        Me.Controls.Add(Me.txtField2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.webBrowser)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.webBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
