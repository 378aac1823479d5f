''' <summary>
''' Held by NetworkProtectionForm and frmLicReport; neither calls a member of it yet.
''' </summary>
Friend Class clsNetworkProtection

End Class
