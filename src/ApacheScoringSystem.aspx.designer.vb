Option Strict On
Option Explicit On


Partial Public Class EMR_ApacheScoringSystem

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
End Class
