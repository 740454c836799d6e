''' <summary>
''' Edits the defaults of the external reference panel: text put before and after the reference,
''' blue font, and for each whether the user may change it in the panel.
''' </summary>
Public Class frmExternalReferenceSetting

    ''' <summary>
    ''' The getter returns a new setting, so the one given is never changed.
    ''' </summary>
    Public Property ExternalReference() As TF_CrossReference.ExternalReferenceSetting
        Get
            Dim Setting As New TF_CrossReference.ExternalReferenceSetting
            With Setting
                .AddStringToHead = txtAddStringToHead.Text
                .AddStringToFoot = txtAddStringToFoot.Text
                .BlueFont = chkBlueFont.Checked
                .Enabled.fAddStringToHead = chkEnabledAddStringToHead.Checked
                .Enabled.fAddStringToFoot = chkEnabledAddStringToFoot.Checked
                .Enabled.fBlueFont = chkEnabledBlueFont.Checked
            End With
            Return Setting
        End Get
        Set(ByVal value As TF_CrossReference.ExternalReferenceSetting)
            With value
                txtAddStringToHead.Text = .AddStringToHead
                txtAddStringToFoot.Text = .AddStringToFoot
                chkBlueFont.Checked = .BlueFont
                chkEnabledAddStringToHead.Checked = .Enabled.fAddStringToHead
                chkEnabledAddStringToFoot.Checked = .Enabled.fAddStringToFoot
                chkEnabledBlueFont.Checked = .Enabled.fBlueFont
            End With
        End Set
    End Property
End Class
