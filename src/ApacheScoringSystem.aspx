<%@ Page Language="VB" AutoEventWireup="false" CodeFile="ApacheScoringSystem.aspx.vb" Inherits="EMR_ApacheScoringSystem" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>APACHE II Scoring</title>
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
    <script src="../Scripts/jquery-1.10.2.min.js" type="text/javascript"></script>
    <script type="text/javascript">var Pt_No = '<%= HttpUtility.HtmlEncode(Request("Pt_No")) %>';</script>
    <script src="../Scripts/ApacheScoringSystem.js" type="text/javascript"></script>
</head>
<body>
    <form id="form1" runat="server">
   
        <div id="divMessage" class="divNormalMessage" style="display: none">
            <asp:ScriptManager ID="ScriptManager1" runat="server">
            </asp:ScriptManager>
          
        </div>
        <asp:UpdatePanel ID="UpdatePanel1" runat="server" style="width:100%;"> 
            <ContentTemplate>
             <div id="SummaryDiv" style="width:100%;height:100%;box-sizing:border-box;">

                <div>
                    <input type="hidden" id="hdnApaKey" runat="server" />
                    <input type="hidden" id="hdnDoCode" runat="server" />
                    <input type="hidden" id="hdnPtNo" runat="server" />
                    <input type="hidden" id="hdnVscSlno" runat="server" />
                    <input type="hidden" id="hdnBdCode" runat="server" />
                    <input type="hidden" id="hdnRmCode" runat="server" />
                    <div class="divScoreCard LGBorder" title="Temperature-Rectal[F ..... C]">
                        <div class='divScoreCardLabel'>
                            Temp- Rectal[<sup>o</sup>F ..... <sup>o</sup>C]
                        </div>
                        <div class='divScoreCardEntry'>
                        <select id="selTempRectal" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><=29.9</option>
                            <option value="3">30-31.9</option>
                            <option value="2">32-33.9</option>
                            <option value="1">34-35.9</option>
                            <option value="0">36-38.4</option>
                            <option value="1">38.5-38.9</option>
                            <option value="3">39-40.9</option>
                            <option value="4">>=41</option>

                        </select>
                        </div>
                    </div>
                     <div class="divScoreCard LGBorder" title="MAP(mmHg)">
                        <div class='divScoreCardLabel'>
                            MAP(mmHg)
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selMAP" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><=49</option>
                            <option value="2">50-69</option>
                            <option value="0">70-109</option>
                            <option value="2">110-129</option>
                            <option value="3">130-159</option>
                            <option value="4">>=160</option>

                        </select>
                        </div>
                    </div>
                     <div class="divScoreCard LGBorder" title="Heart rate(ventricular response if in audible fibrillation)" >
                        <div class='divScoreCardLabel'>
                            Heart rate
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selHeartRate" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><=39</option>
                            <option value="3">40-54</option>
                            <option value="2">55-69</option>
                            <option value="0">70-109</option>
                            <option value="2">110-139</option>
                            <option value="3">140-179</option>
                            <option value="4">>=180</option>

                        </select>
                        </div>
                    </div>
                      <div class="divScoreCard LGBorder" >
                        <div class='divScoreCardLabel'>
                           Respiratory Rate
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selRespiratoryRate" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><=5</option>
                            <option value="2">6-9</option>
                            <option value="1">10-11</option>
                            <option value="0">12-24</option>
                            <option value="1">25-34</option>
                            <option value="3">35-49</option>
                            <option value="4">>=50</option>
                        </select>
                        </div>
                    </div>

                      <div class="divScoreCard LGBorder"  title="Oxygenation: (If FIO2 > 0.5 use A - a DO2; if FIO2 <0.5 use PO2) A-a DO2 or PO2 mmHg">
                        <div class='divScoreCardLabel' style="padding-left:7px;">
                          Oxygenation: (If FIO2 > 0.5 use A - a DO2;<br /> if FIO2 <0.5 use PO2) A-a DO2 or PO2 mmHg
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="SelFIO2Morethan05" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="0"><200.....26.6</option>
                            <option value="2">200-349.....26.6-46.4</option>
                            <option value="3">350-499.....46.5-66.3</option>
                            <option value="4">>=500.....66.4</option>
                        </select>
                        </div>
                    </div>
                      <div class="divScoreCard LGBorder" title="(FIO2<0.5 .....55% Not filled automatically make sure this if correct or change....55+)">
                        <div class='divScoreCardLabel'>
                          Oxygenation: (PO2 mmHg)
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="SelFIO2Lessthan05" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><55.....7.3</option>
                            <option value="3">55-60.....7.3-8</option>
                            <option value="1">61-70.....8.1-9.3</option>
                            <option value="0">>70.....9.3</option>

                        </select>
                        </div>
                    </div>
                    <div class="divScoreCard LGBorder" >
                        <div class='divScoreCardLabel'>
                            Serum HCO3[mEq/L] (Unit to be considered)
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selSerumHCO3" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="4"><15</option>
                            <option value="3">15-17.9</option>
                            <option value="2">18-21.9</option>
                            <option value="0">22-31.9</option>
                            <option value="1">32-40.9</option>
                            <option value="3">41-51.9</option>
                            <option value="4">>=52</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivArterialpH" runat="server" class='divScoreCardLabel'>
                            Arterial pH
                        </div>
                        <input type="hidden" id="hdnArterialpH" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selArterialpH" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><7.15</option>
                            <option value="3">7.15-7.24</option>
                            <option value="2">7.25-7.32</option>
                            <option value="0">7.33-7.49</option>
                            <option value="1">7.5-7.59</option>
                            <option value="3">7.6-7.69</option>
                            <option value="4">>7.7</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivSerumSodium" runat="server" class='divScoreCardLabel'>
                            Serum Sodium[mmol/L]
                        </div>
                        <input type="hidden" id="hdnSerumSodium" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selSerumSodium" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><=110</option>
                            <option value="3">111-119</option>
                            <option value="2">120-129</option>
                            <option value="0">130-149</option>
                            <option value="1">150-154</option>
                            <option value="2">155-159</option>
                            <option value="3">160-179</option>
                            <option value="4">>=180</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivSerumPotassium" runat="server" class='divScoreCardLabel'>
                            Serum Potassium[mmol/L]
                        </div>
                        <input type="hidden" id="hdnSerumPotassium" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selSerumPotassium" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><2.5</option>
                            <option value="2">2.5-2.9</option>
                            <option value="1">3-3.4</option>
                            <option value="0">3.5-5.4</option>
                            <option value="1">5.5-5.9</option>
                            <option value="3">6-6.9</option>
                            <option value="4">>7</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivHaematocrit" runat="server" class='divScoreCardLabel'>
                            Haematocrit(Ht%)
                        </div>
                        <input type="hidden" id="hdnHaematocrit" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selHaematocrit" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><20</option>
                            <option value="2">20-29.9</option>
                            <option value="0">30-45.9</option>
                            <option value="1">46-49.9</option>
                            <option value="2">50-59.9</option>
                            <option value="4">>=60</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivSerumCreatinineWith" runat="server" class='divScoreCardLabel' style="padding-left:0px;" title="Serum Creatinine(With Acute Renal Failure) [mg/dL.....micromol/L]">
                            Serum Creatinine(With Acute Renal Failure) [mg/dL.....micromol/L]
                        </div>
                        <input type="hidden" id="hdnSerumCreatinineWith" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selSerumCreatinineWIARF" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><0.6.....54</option>
                            <option value="0">0.6-1.4.....54-129</option>
                            <option value="4">1.5-1.9.....130-169</option>
                            <option value="6">2-3.4.....170-304</option>
                            <option value="8">>=3.5.....305</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivSerumCreatinineWithout" runat="server" class='divScoreCardLabel' title="(Without Acute Renal Failure) [mg/dL.....micromol/L]">
                            (Without Acute Renal Failure) [mg/dL.....micromol/L]
                        </div>
                        <input type="hidden" id="hdnSerumCreatinineWithOut" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selSerumCreatinineWOARF" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="2"><0.6.....54</option>
                            <option value="0">0.6-1.4.....54-129</option>
                            <option value="2">1.5-1.9.....130-169</option>
                            <option value="3">2-3.4.....170-304</option>
                            <option value="4">>=3.5.....305</option>
                        </select>
                        </div>
                    </div>
                    <div class='divScoreCard LGBorder'>
                        <div id="DivWBC" runat="server" class='divScoreCardLabel'>
                            W.B.C(x10<sup>3</sup>/mm<sup>3</sup>)
                        </div>
                        <input type="hidden" id="hdnWBC" runat="server" />
                        <div class='divScoreCardEntry'>
                            <input type="hidden" class="ScoreHiddenControlClass" />
                            <select id="selWBC" runat="server" class="ScoreSelectControlClass">
                        <option>-select-</option>
                            <option value="4"><1</option>
                            <option value="2">1-2.9</option>
                            <option value="0">3-14.9</option>
                            <option value="1">15-19.9</option>
                            <option value="2">20-39.9</option>
                            <option value="4">>=40</option>
                        </select>
                        </div>
                    </div>

                    <div class="divScoreCard LGBorder" >
                        <div class='divScoreCardLabel' style="padding-left:7px;">
                          Glasgow Coma Scale(GCS (Use 15-GCS if sedation/Alcohol/other drugs are affecting conscious level)) ALL glasgow facts added (Severe Head Injury glasgow scale required?)
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="SelGlasgowComaScore" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                        <option value="12">3</option>
                            <option value="11">4</option>
                            <option value="10">5</option>
                            <option value="9">6</option>
                            <option value="8">7</option>
                            <option value="7">8</option>
                            <option value="6">9</option>
                            <option value="5">10</option>
                            <option value="4">11</option>
                            <option value="3">12</option>
                            <option value="2">13</option>
                            <option value="1">14</option>
                             <option value="0">15</option>
                        </select>
                        </div>
                    </div>
                        <div class="divScoreCard LGBorder" >
                        <div class='divScoreCardLabel'>
                           Age
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selAge" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="0"><=44</option>
                            <option value="2">45-54</option>
                            <option value="3">55-64</option>
                            <option value="5">65-75</option>
                            <option value="6">>=75</option>
                        </select>
                        </div>
                    </div>
                                            <div class="divScoreCard LGBorder">
                        <div class='divScoreCardLabel' style="padding-left:7px;">
                          Chronic organ insufficiency/severely compromised immunity if one or more of the following conditions are present. NB: A hospital bound patient(selective admissions with chronic organ system insufficiency/immune compromise should be given a chronic health score of 2 for nonoperative or emergency postoperative patients and a score of 5 for elective postoperative patients. If choronic organ system insufficiency/immune compromise was due to non elective surgery, choronic health score of 5 should be assigned.)
                        </div>
                        <div class='divScoreCardEntry'>
                         <select id="selChronicOrganInsufficiency" runat="server" class="ScoreSelectControlClass">  
                        <option>-select-</option>
                            <option value="5">and non operative</option>
                            <option value="5">and emergency postoperative</option>
                            <option value="2">and elective postoperative</option>
                        </select>
                        </div>
                    </div>
                      <div id="calculate" runat="server" style="height:145px;overflow:auto;">
                             Total Apache Score= <input type="text" id="txtTotalApacheScore" style="width: 50px; text-align: right;
                                            color: Black; font-size: x-large;" disabled="disabled" runat="server" />
                                  
                                
                        <div>
                            <div style="padding-left: 0px; padding-top: 0px">
                                <span>Predicted Death %</span>
                                <input type="text" id="txtPredictedDeathPercent" style="width: 50px; text-align: right;
                                            color: Black; font-size: large;" disabled="disabled" runat="server" />
                                            </div>
                                    
                        </div>
                        <div>
                            <div style="padding-left: 60px; padding-top: 5px">
                                <input type="button" id="btSave" style="height:30px;width:62px;" value="Save" accesskey="s" class="NewButton"
                                    runat="server" />
                                <input type="button" id="btPrint" style="height:30px;width:62px;" value="Print" accesskey="p" class="NewButton"
                                    runat="server" />
                            
                        </div>
                        </div>
                        <div class="Clear">
                        </div>
                       
                    </div>
                </div>
             </div>
                       
            </ContentTemplate>
        </asp:UpdatePanel>

    </form>
</body>
</html>
