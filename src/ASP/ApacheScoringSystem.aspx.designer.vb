Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class emr_apachescoringsystem_aspx
    Inherits Global.EMR_ApacheScoringSystem
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared initialized As Boolean

    Private Shared stringResource As Object

    Private Shared fileDependencies As Object

    '''<summary>
    '''ScriptManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''hdnApaKey control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnApaKey As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnDoCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnDoCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnPtNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnPtNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnVscSlno control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnVscSlno As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnBdCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnBdCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnRmCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnRmCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selTempRectal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selTempRectal As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selMAP control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selMAP As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selHeartRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selHeartRate As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selRespiratoryRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selRespiratoryRate As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SelFIO2Morethan05 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SelFIO2Morethan05 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SelFIO2Lessthan05 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SelFIO2Lessthan05 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selSerumHCO3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selSerumHCO3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivArterialpH control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivArterialpH As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnArterialpH control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnArterialpH As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selArterialpH control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selArterialpH As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivSerumSodium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivSerumSodium As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnSerumSodium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnSerumSodium As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selSerumSodium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selSerumSodium As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivSerumPotassium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivSerumPotassium As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnSerumPotassium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnSerumPotassium As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selSerumPotassium control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selSerumPotassium As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivHaematocrit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivHaematocrit As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnHaematocrit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnHaematocrit As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selHaematocrit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selHaematocrit As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivSerumCreatinineWith control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivSerumCreatinineWith As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnSerumCreatinineWith control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnSerumCreatinineWith As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selSerumCreatinineWIARF control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selSerumCreatinineWIARF As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivSerumCreatinineWithout control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivSerumCreatinineWithout As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnSerumCreatinineWithOut control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnSerumCreatinineWithOut As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selSerumCreatinineWOARF control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selSerumCreatinineWOARF As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DivWBC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivWBC As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnWBC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnWBC As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selWBC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selWBC As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SelGlasgowComaScore control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SelGlasgowComaScore As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selAge control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selAge As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''selChronicOrganInsufficiency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selChronicOrganInsufficiency As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtTotalApacheScore control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTotalApacheScore As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPredictedDeathPercent control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPredictedDeathPercent As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''btSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btSave As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''btPrint control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btPrint As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''calculate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents calculate As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/EMR/ApacheScoringSystem.aspx"
        If Not initialized Then
            stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/EMR/ApacheScoringSystem.aspx"
            dependencies(1) = "~/EMR/ApacheScoringSystem.aspx.vb"
            fileDependencies = GetWrappedFileDependencies(dependencies)
            initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function BuildTitle() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("APACHE II Scoring"))
        Return title
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildPatientRecordStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRPatientRecord.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildNSStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/NSStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildEMRStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildJQueryUIStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDateTimePickerStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery.datetimepicker.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildPaginationStyleLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery-DT-pagination.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHead() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(BuildTitle())
        parser.AddParsedSubObject(BuildPatientRecordStyleLink())
        parser.AddParsedSubObject(BuildNSStyleLink())
        parser.AddParsedSubObject(BuildEMRStyleLink())
        parser.AddParsedSubObject(BuildJQueryUIStyleLink())
        parser.AddParsedSubObject(BuildDateTimePickerStyleLink())
        parser.AddParsedSubObject(BuildPaginationStyleLink())
        head.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderHead))
        Return head
    End Function

    Private Sub RenderHead(writer As HtmlTextWriter, parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(writer)
        parameterContainer.Controls(1).RenderControl(writer)
        parameterContainer.Controls(2).RenderControl(writer)
        parameterContainer.Controls(3).RenderControl(writer)
        parameterContainer.Controls(4).RenderControl(writer)
        parameterContainer.Controls(5).RenderControl(writer)
        parameterContainer.Controls(6).RenderControl(writer)
        Me.WriteUTF8ResourceString(writer, 0, 132, True)
        writer.Write(HttpUtility.HtmlEncode(Request("Pt_No")))
        Me.WriteUTF8ResourceString(writer, 132, 97, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function BuildScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        MyBase.ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnApaKey() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnApaKey = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnApaKey"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnDoCode() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnDoCode = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnDoCode"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnPtNo() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnPtNo = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnPtNo"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnVscSlno() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnVscSlno = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnVscSlno"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnBdCode() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnBdCode = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnBdCode"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnRmCode() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnRmCode = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnRmCode"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<=29.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "30-31.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "32-33.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "34-35.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "36-38.4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "38.5-38.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "39-40.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTempRectalItem8() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=41"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelTempRectal() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selTempRectal = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selTempRectal"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildTempRectalItem0())
        parser.AddParsedSubObject(BuildTempRectalItem1())
        parser.AddParsedSubObject(BuildTempRectalItem2())
        parser.AddParsedSubObject(BuildTempRectalItem3())
        parser.AddParsedSubObject(BuildTempRectalItem4())
        parser.AddParsedSubObject(BuildTempRectalItem5())
        parser.AddParsedSubObject(BuildTempRectalItem6())
        parser.AddParsedSubObject(BuildTempRectalItem7())
        parser.AddParsedSubObject(BuildTempRectalItem8())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<=49"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "50-69"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "70-109"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "110-129"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "130-159"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildMAPItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=160"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelMAP() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selMAP = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selMAP"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildMAPItem0())
        parser.AddParsedSubObject(BuildMAPItem1())
        parser.AddParsedSubObject(BuildMAPItem2())
        parser.AddParsedSubObject(BuildMAPItem3())
        parser.AddParsedSubObject(BuildMAPItem4())
        parser.AddParsedSubObject(BuildMAPItem5())
        parser.AddParsedSubObject(BuildMAPItem6())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<=39"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "40-54"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "55-69"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "70-109"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "110-139"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "140-179"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHeartRateItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=180"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelHeartRate() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selHeartRate = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selHeartRate"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildHeartRateItem0())
        parser.AddParsedSubObject(BuildHeartRateItem1())
        parser.AddParsedSubObject(BuildHeartRateItem2())
        parser.AddParsedSubObject(BuildHeartRateItem3())
        parser.AddParsedSubObject(BuildHeartRateItem4())
        parser.AddParsedSubObject(BuildHeartRateItem5())
        parser.AddParsedSubObject(BuildHeartRateItem6())
        parser.AddParsedSubObject(BuildHeartRateItem7())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<=5"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "6-9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "10-11"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "12-24"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "25-34"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "35-49"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildRespiratoryRateItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=50"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelRespiratoryRate() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selRespiratoryRate = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selRespiratoryRate"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildRespiratoryRateItem0())
        parser.AddParsedSubObject(BuildRespiratoryRateItem1())
        parser.AddParsedSubObject(BuildRespiratoryRateItem2())
        parser.AddParsedSubObject(BuildRespiratoryRateItem3())
        parser.AddParsedSubObject(BuildRespiratoryRateItem4())
        parser.AddParsedSubObject(BuildRespiratoryRateItem5())
        parser.AddParsedSubObject(BuildRespiratoryRateItem6())
        parser.AddParsedSubObject(BuildRespiratoryRateItem7())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2MorethanItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2MorethanItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "<200.....26.6"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2MorethanItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "200-349.....26.6-46.4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2MorethanItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "350-499.....46.5-66.3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2MorethanItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=500.....66.4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelFIO2Morethan05() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.SelFIO2Morethan05 = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "SelFIO2Morethan05"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildFIO2MorethanItem0())
        parser.AddParsedSubObject(BuildFIO2MorethanItem1())
        parser.AddParsedSubObject(BuildFIO2MorethanItem2())
        parser.AddParsedSubObject(BuildFIO2MorethanItem3())
        parser.AddParsedSubObject(BuildFIO2MorethanItem4())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2LessthanItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2LessthanItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<55.....7.3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2LessthanItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "55-60.....7.3-8"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2LessthanItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "61-70.....8.1-9.3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildFIO2LessthanItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = ">70.....9.3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelFIO2Lessthan05() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.SelFIO2Lessthan05 = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "SelFIO2Lessthan05"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildFIO2LessthanItem0())
        parser.AddParsedSubObject(BuildFIO2LessthanItem1())
        parser.AddParsedSubObject(BuildFIO2LessthanItem2())
        parser.AddParsedSubObject(BuildFIO2LessthanItem3())
        parser.AddParsedSubObject(BuildFIO2LessthanItem4())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<15"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "15-17.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "18-21.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "22-31.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item5() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "32-40.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item6() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "41-51.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumHCO3Item7() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=52"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelSerumHCO3() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selSerumHCO3 = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selSerumHCO3"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildSerumHCO3Item0())
        parser.AddParsedSubObject(BuildSerumHCO3Item1())
        parser.AddParsedSubObject(BuildSerumHCO3Item2())
        parser.AddParsedSubObject(BuildSerumHCO3Item3())
        parser.AddParsedSubObject(BuildSerumHCO3Item4())
        parser.AddParsedSubObject(BuildSerumHCO3Item5())
        parser.AddParsedSubObject(BuildSerumHCO3Item6())
        parser.AddParsedSubObject(BuildSerumHCO3Item7())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivArterialpH() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivArterialpH = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivArterialpH"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Arterial pH" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnArterialpH() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnArterialpH = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnArterialpH"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<7.15"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "7.15-7.24"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "7.25-7.32"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "7.33-7.49"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "7.5-7.59"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "7.6-7.69"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildArterialpHItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">7.7"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelArterialpH() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selArterialpH = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selArterialpH"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildArterialpHItem0())
        parser.AddParsedSubObject(BuildArterialpHItem1())
        parser.AddParsedSubObject(BuildArterialpHItem2())
        parser.AddParsedSubObject(BuildArterialpHItem3())
        parser.AddParsedSubObject(BuildArterialpHItem4())
        parser.AddParsedSubObject(BuildArterialpHItem5())
        parser.AddParsedSubObject(BuildArterialpHItem6())
        parser.AddParsedSubObject(BuildArterialpHItem7())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivSerumSodium() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivSerumSodium = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivSerumSodium"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Serum Sodium[mmol/L]" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnSerumSodium() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnSerumSodium = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumSodium"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<=110"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "111-119"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "120-129"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "130-149"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "150-154"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "155-159"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "160-179"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumSodiumItem8() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=180"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelSerumSodium() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selSerumSodium = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selSerumSodium"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildSerumSodiumItem0())
        parser.AddParsedSubObject(BuildSerumSodiumItem1())
        parser.AddParsedSubObject(BuildSerumSodiumItem2())
        parser.AddParsedSubObject(BuildSerumSodiumItem3())
        parser.AddParsedSubObject(BuildSerumSodiumItem4())
        parser.AddParsedSubObject(BuildSerumSodiumItem5())
        parser.AddParsedSubObject(BuildSerumSodiumItem6())
        parser.AddParsedSubObject(BuildSerumSodiumItem7())
        parser.AddParsedSubObject(BuildSerumSodiumItem8())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivSerumPotassium() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivSerumPotassium = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivSerumPotassium"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Serum Potassium[mmol/L]" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnSerumPotassium() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnSerumPotassium = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumPotassium"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<2.5"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "2.5-2.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "3-3.4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "3.5-5.4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "5.5-5.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "6-6.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSerumPotassiumItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">7"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelSerumPotassium() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selSerumPotassium = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selSerumPotassium"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildSerumPotassiumItem0())
        parser.AddParsedSubObject(BuildSerumPotassiumItem1())
        parser.AddParsedSubObject(BuildSerumPotassiumItem2())
        parser.AddParsedSubObject(BuildSerumPotassiumItem3())
        parser.AddParsedSubObject(BuildSerumPotassiumItem4())
        parser.AddParsedSubObject(BuildSerumPotassiumItem5())
        parser.AddParsedSubObject(BuildSerumPotassiumItem6())
        parser.AddParsedSubObject(BuildSerumPotassiumItem7())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivHaematocrit() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivHaematocrit = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivHaematocrit"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Haematocrit(Ht%)" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnHaematocrit() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnHaematocrit = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnHaematocrit"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<20"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "20-29.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "30-45.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "46-49.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "50-59.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHaematocritItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=60"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelHaematocrit() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selHaematocrit = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selHaematocrit"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildHaematocritItem0())
        parser.AddParsedSubObject(BuildHaematocritItem1())
        parser.AddParsedSubObject(BuildHaematocritItem2())
        parser.AddParsedSubObject(BuildHaematocritItem3())
        parser.AddParsedSubObject(BuildHaematocritItem4())
        parser.AddParsedSubObject(BuildHaematocritItem5())
        parser.AddParsedSubObject(BuildHaematocritItem6())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivSerumCreatinineWith() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivSerumCreatinineWith = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivSerumCreatinineWith"
        CType(div, IAttributeAccessor).SetAttribute("style", "padding-left:0px;")
        CType(div, IAttributeAccessor).SetAttribute("title", "Serum Creatinine(With Acute Renal Failure) [mg/dL.....micromol/L]")
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Serum Creatinine(With Acute Renal Failure) [mg/dL.....micromol/L]" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnSerumCreatinineWith() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnSerumCreatinineWith = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumCreatinineWith"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<0.6.....54"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "0.6-1.4.....54-129"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "1.5-1.9.....130-169"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "6"
        item.Text = "2-3.4.....170-304"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "8"
        item.Text = ">=3.5.....305"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelSerumCreatinineWIARF() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selSerumCreatinineWIARF = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selSerumCreatinineWIARF"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildCreatinineWithItem0())
        parser.AddParsedSubObject(BuildCreatinineWithItem1())
        parser.AddParsedSubObject(BuildCreatinineWithItem2())
        parser.AddParsedSubObject(BuildCreatinineWithItem3())
        parser.AddParsedSubObject(BuildCreatinineWithItem4())
        parser.AddParsedSubObject(BuildCreatinineWithItem5())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivSerumCreatinineWithout() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivSerumCreatinineWithout = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivSerumCreatinineWithout"
        CType(div, IAttributeAccessor).SetAttribute("title", "(Without Acute Renal Failure) [mg/dL.....micromol/L]")
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            (Without Acute Renal Failure) [mg/dL.....micromol/L]" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnSerumCreatinineWithOut() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnSerumCreatinineWithOut = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumCreatinineWithOut"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "<0.6.....54"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "0.6-1.4.....54-129"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "1.5-1.9.....130-169"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "2-3.4.....170-304"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCreatinineWithoutItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=3.5.....305"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelSerumCreatinineWOARF() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selSerumCreatinineWOARF = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selSerumCreatinineWOARF"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildCreatinineWithoutItem0())
        parser.AddParsedSubObject(BuildCreatinineWithoutItem1())
        parser.AddParsedSubObject(BuildCreatinineWithoutItem2())
        parser.AddParsedSubObject(BuildCreatinineWithoutItem3())
        parser.AddParsedSubObject(BuildCreatinineWithoutItem4())
        parser.AddParsedSubObject(BuildCreatinineWithoutItem5())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildDivWBC() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.DivWBC = div
        div.TemplateControl = Me
        CType(div, IAttributeAccessor).SetAttribute("class", "divScoreCardLabel")
        div.ID = "DivWBC"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            W.B.C(x10<sup>3</sup>/mm<sup>3</sup>)" & vbCrLf & "                        "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildHdnWBC() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        MyBase.hdnWBC = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnWBC"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "<1"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "1-2.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "3-14.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "15-19.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "20-39.9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildWBCItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = ">=40"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelWBC() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selWBC = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selWBC"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildWBCItem0())
        parser.AddParsedSubObject(BuildWBCItem1())
        parser.AddParsedSubObject(BuildWBCItem2())
        parser.AddParsedSubObject(BuildWBCItem3())
        parser.AddParsedSubObject(BuildWBCItem4())
        parser.AddParsedSubObject(BuildWBCItem5())
        parser.AddParsedSubObject(BuildWBCItem6())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "12"
        item.Text = "3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "11"
        item.Text = "4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "10"
        item.Text = "5"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "9"
        item.Text = "6"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "8"
        item.Text = "7"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem6() As ListItem
        Dim item As New ListItem()
        item.Value = "7"
        item.Text = "8"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem7() As ListItem
        Dim item As New ListItem()
        item.Value = "6"
        item.Text = "9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem8() As ListItem
        Dim item As New ListItem()
        item.Value = "5"
        item.Text = "10"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem9() As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "11"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem10() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "12"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem11() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "13"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem12() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "14"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildGlasgowItem13() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "15"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelGlasgowComaScore() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.SelGlasgowComaScore = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "SelGlasgowComaScore"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildGlasgowItem0())
        parser.AddParsedSubObject(BuildGlasgowItem1())
        parser.AddParsedSubObject(BuildGlasgowItem2())
        parser.AddParsedSubObject(BuildGlasgowItem3())
        parser.AddParsedSubObject(BuildGlasgowItem4())
        parser.AddParsedSubObject(BuildGlasgowItem5())
        parser.AddParsedSubObject(BuildGlasgowItem6())
        parser.AddParsedSubObject(BuildGlasgowItem7())
        parser.AddParsedSubObject(BuildGlasgowItem8())
        parser.AddParsedSubObject(BuildGlasgowItem9())
        parser.AddParsedSubObject(BuildGlasgowItem10())
        parser.AddParsedSubObject(BuildGlasgowItem11())
        parser.AddParsedSubObject(BuildGlasgowItem12())
        parser.AddParsedSubObject(BuildGlasgowItem13())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "<=44"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "45-54"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "55-64"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem4() As ListItem
        Dim item As New ListItem()
        item.Value = "5"
        item.Text = "65-75"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildAgeItem5() As ListItem
        Dim item As New ListItem()
        item.Value = "6"
        item.Text = ">=75"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelAge() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selAge = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selAge"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildAgeItem0())
        parser.AddParsedSubObject(BuildAgeItem1())
        parser.AddParsedSubObject(BuildAgeItem2())
        parser.AddParsedSubObject(BuildAgeItem3())
        parser.AddParsedSubObject(BuildAgeItem4())
        parser.AddParsedSubObject(BuildAgeItem5())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildChronicItem0() As ListItem
        Dim item As New ListItem()
        item.Text = "-select-"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildChronicItem1() As ListItem
        Dim item As New ListItem()
        item.Value = "5"
        item.Text = "and non operative"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildChronicItem2() As ListItem
        Dim item As New ListItem()
        item.Value = "5"
        item.Text = "and emergency postoperative"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildChronicItem3() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "and elective postoperative"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildSelChronicOrganInsufficiency() As HtmlSelect
        Dim selectControl As New HtmlSelect()
        MyBase.selChronicOrganInsufficiency = selectControl
        selectControl.TemplateControl = Me
        CType(selectControl, IAttributeAccessor).SetAttribute("class", "ScoreSelectControlClass")
        selectControl.ID = "selChronicOrganInsufficiency"
        Dim parser As IParserAccessor = selectControl
        parser.AddParsedSubObject(BuildChronicItem0())
        parser.AddParsedSubObject(BuildChronicItem1())
        parser.AddParsedSubObject(BuildChronicItem2())
        parser.AddParsedSubObject(BuildChronicItem3())
        Return selectControl
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTxtTotalApacheScore() As HtmlInputText
        Dim textBox As New HtmlInputText()
        MyBase.txtTotalApacheScore = textBox
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtTotalApacheScore"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 50px; text-align: right;" & vbCrLf & "                                            color: Black; font-size: x-large;")
        textBox.Disabled = True
        Return textBox
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildTxtPredictedDeathPercent() As HtmlInputText
        Dim textBox As New HtmlInputText()
        MyBase.txtPredictedDeathPercent = textBox
        CType(textBox, IAttributeAccessor).SetAttribute("type", "text")
        textBox.ID = "txtPredictedDeathPercent"
        CType(textBox, IAttributeAccessor).SetAttribute("style", "width: 50px; text-align: right;" & vbCrLf & "                                            color: Black; font-size: large;")
        textBox.Disabled = True
        Return textBox
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildBtSave() As HtmlInputButton
        Dim button As New HtmlInputButton()
        MyBase.btSave = button
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        CType(button, IAttributeAccessor).SetAttribute("accesskey", "s")
        button.ID = "btSave"
        CType(button, IAttributeAccessor).SetAttribute("style", "height:30px;width:62px;")
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.Value = "Save"
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildBtPrint() As HtmlInputButton
        Dim button As New HtmlInputButton()
        MyBase.btPrint = button
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        CType(button, IAttributeAccessor).SetAttribute("accesskey", "p")
        button.ID = "btPrint"
        CType(button, IAttributeAccessor).SetAttribute("style", "height:30px;width:62px;")
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.Value = "Print"
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildCalculate() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        MyBase.calculate = div
        div.TemplateControl = Me
        div.ID = "calculate"
        CType(div, IAttributeAccessor).SetAttribute("style", "height:145px;overflow:auto;")
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(229, 50, True))
        parser.AddParsedSubObject(BuildTxtTotalApacheScore())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(279, 272, True))
        parser.AddParsedSubObject(BuildTxtPredictedDeathPercent())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(551, 261, True))
        parser.AddParsedSubObject(BuildBtSave())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        parser.AddParsedSubObject(BuildBtPrint())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            " & vbCrLf & "                        </div>" & vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""Clear"">" & vbCrLf & "                        </div>" & vbCrLf & "                       " & vbCrLf & "                    "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Sub BuildUpdatePanelContent(container As Control)
        Dim parser As IParserAccessor = container
        Dim cardStart As String = vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    <div class='divScoreCard LGBorder'>" & vbCrLf & "                        "
        Dim entryStart As String = vbCrLf & "                        <div class='divScoreCardEntry'>" & vbCrLf & "                            <input type=""hidden"" class=""ScoreHiddenControlClass"" />" & vbCrLf & "                            "
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             <div id=""SummaryDiv"" style=""width:100%;height:100%;box-sizing:border-box;"">" & vbCrLf & vbCrLf & "                <div>" & vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnApaKey())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnDoCode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnPtNo())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnVscSlno())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnBdCode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(BuildHdnRmCode())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(812, 338, False))
        parser.AddParsedSubObject(BuildSelTempRectal())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1150, 340, True))
        parser.AddParsedSubObject(BuildSelMAP())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1490, 392, True))
        parser.AddParsedSubObject(BuildSelHeartRate())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1882, 330, True))
        parser.AddParsedSubObject(BuildSelRespiratoryRate())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2212, 523, True))
        parser.AddParsedSubObject(BuildSelFIO2Morethan05())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2735, 431, True))
        parser.AddParsedSubObject(BuildSelFIO2Lessthan05())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3166, 354, True))
        parser.AddParsedSubObject(BuildSelSerumHCO3())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivArterialpH())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnArterialpH())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelArterialpH())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivSerumSodium())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnSerumSodium())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelSerumSodium())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivSerumPotassium())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnSerumPotassium())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelSerumPotassium())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivHaematocrit())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnHaematocrit())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelHaematocrit())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivSerumCreatinineWith())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnSerumCreatinineWith())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelSerumCreatinineWIARF())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivSerumCreatinineWithout())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnSerumCreatinineWithOut())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelSerumCreatinineWOARF())
        parser.AddParsedSubObject(New LiteralControl(cardStart))
        parser.AddParsedSubObject(BuildDivWBC())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(BuildHdnWBC())
        parser.AddParsedSubObject(New LiteralControl(entryStart))
        parser.AddParsedSubObject(BuildSelWBC())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3520, 505, True))
        parser.AddParsedSubObject(BuildSelGlasgowComaScore())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4025, 319, True))
        parser.AddParsedSubObject(BuildSelAge())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4344, 870, True))
        parser.AddParsedSubObject(BuildSelChronicOrganInsufficiency())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5214, 81, True))
        parser.AddParsedSubObject(BuildCalculate())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5295, 80, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function BuildUpdatePanel1() As UpdatePanel
        Dim panel As New UpdatePanel()
        MyBase.UpdatePanel1 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildUpdatePanelContent))
        panel.ID = "UpdatePanel1"
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function BuildForm1() As HtmlForm
        Dim form As New HtmlForm()
        MyBase.form1 = form
        form.ID = "form1"
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   " & vbCrLf & "        <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            "))
        parser.AddParsedSubObject(BuildScriptManager1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5375, 35, True))
        parser.AddParsedSubObject(BuildUpdatePanel1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub BuildControlTree(container As emr_apachescoringsystem_aspx)
        InitializeCulture()
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        parser.AddParsedSubObject(BuildHead())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        parser.AddParsedSubObject(BuildForm1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(stringResource, 0)
        BuildControlTree(Me)
        AddWrappedFileDependencies(fileDependencies)
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1184547659
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
