' Declares the controls of a tabbed options form: general display and timing settings, a security
' tab for changing a password and keeping a list of user IDs with a supervisor flag, a stack light
' tab, and OK and Cancel buttons. Dispose frees the designer's component container before handing
' off to the base form.
Imports RenleTro
Imports MELLELIO.CabineTrack.TagStructure
Imports Westwind.Utilities
Imports RenleTro.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents tbcPanels As TabControl
    Friend WithEvents tabGeneral As TabPage
    Friend WithEvents cbFontSize As ComboBox
    Friend WithEvents lblDGVFontSize As Label
    Friend WithEvents lblRescanResetTimer As Label
    Friend WithEvents txtRescanResetTimer As TextBox
    Friend WithEvents lblStationName As Label
    Friend WithEvents tabSecurity As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblCurrentPassword As Label
    Friend WithEvents btnSetNewPassword As Button
    Friend WithEvents txtNewPassword2 As TextBox
    Friend WithEvents lblNewPassword2 As Label
    Friend WithEvents txtNewPassword1 As TextBox
    Friend WithEvents lblNewPassword1 As Label
    Friend WithEvents txtCurrentPassword As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents tabStackLight As TabPage
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblOptionName As Label
    Friend WithEvents lblSeparator As Label
    Friend WithEvents ListUsrIDs As ListBox
    Friend WithEvents txtUsrID As TextBox
    Friend WithEvents lblUsrID As Label
    Friend WithEvents chkMsgToggle As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCOMPort As TextBox
    Friend WithEvents btnAddUser As Button
    Friend WithEvents btnRemoveUsr As Button
    Friend WithEvents chkSupervisor As CheckBox
    Friend WithEvents btnSaveUsr As Button
End Class
