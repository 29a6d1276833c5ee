' Stand-in for RenleTro.Windows.Forms.BigMessageBox, a large-print message box for the touch screen:
' hands on to MessageBox.Show.
Namespace RenleTro.Windows.Forms
    Public Class BigMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon,
                                    defaultButton As MessageBoxDefaultButton, options As MessageBoxOptions) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton, options)
        End Function
    End Class
End Namespace
