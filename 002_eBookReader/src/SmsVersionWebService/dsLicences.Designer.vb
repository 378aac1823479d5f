Namespace SmsVersionWebService

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub AdjustIPadLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustIPadLicenceCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub AdjustResellerLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustResellerLicenceCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub DeleteInstalledIpadBookCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCode3PCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCode3PCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeIMOCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeIMOCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeIMOWithCommentCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeIMOWithCommentCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeWebCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeWebCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeWebDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeWebDeviceCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetBoxCodeWebTestCompletedEventHandler(ByVal sender As Object, ByVal e As GetBoxCodeWebTestCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub GetUnlockCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUnlockCodeCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub IMOadjustLicencesCompletedEventHandler(ByVal sender As Object, ByVal e As IMOadjustLicencesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub IMOreportHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As IMOreportHistoryCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub IMOreportLicencesCompletedEventHandler(ByVal sender As Object, ByVal e As IMOreportLicencesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub IsProductCurrentCompanySpecificCompletedEventHandler(ByVal sender As Object, ByVal e As IsProductCurrentCompanySpecificCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub IsProductCurrentCompletedEventHandler(ByVal sender As Object, ByVal e As IsProductCurrentCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub NotifyNewOrderInMagentoCompletedEventHandler(ByVal sender As Object, ByVal e As NotifyNewOrderInMagentoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub NotifyOrderIssueInMagentoCompletedEventHandler(ByVal sender As Object, ByVal e As NotifyOrderIssueInMagentoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub TestCOMCompletedEventHandler(ByVal sender As Object, ByVal e As TestCOMCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub TestGetByCustomerIDCompletedEventHandler(ByVal sender As Object, ByVal e As TestGetByCustomerIDCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub TestWithQueryCompletedEventHandler(ByVal sender As Object, ByVal e As TestWithQueryCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub UninstallTryUnlockCodeCompletedEventHandler(ByVal sender As Object, ByVal e As UninstallTryUnlockCodeCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub UninstallUpdateUnlockCodeCompletedEventHandler(ByVal sender As Object, ByVal e As UninstallUpdateUnlockCodeCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>
    Public Delegate Sub test2CompletedEventHandler(ByVal sender As Object, ByVal e As test2CompletedEventArgs)

End Namespace
