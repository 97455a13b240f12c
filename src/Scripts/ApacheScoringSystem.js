// The APACHE II score card in the browser: the total and predicted death % of the chosen options,
// Print and the error messages of the server's scripts. Save posts through the UpdatePanel, whose
// request carries the disabled total and death % boxes too.
// Pt_No, the patient number, is set in the page's head.

function ShowError(title, message) {
    $('#divMessage').text(title + ': ' + message).show();
}

function CalcTotal() {
    var total = 0;
    $('.ScoreSelectControlClass').each(function () {
        total += parseInt($(this).val(), 10) || 0;
    });
    $('#txtTotalApacheScore').val(total);
    $.ajax({
        type: 'POST',
        url: 'ApacheScoringSystem.aspx/CalcPersentage',
        data: JSON.stringify({ txtScore: String(total) }),
        contentType: 'application/json; charset=utf-8',
        dataType: 'json',
        success: function (result) {
            if ($('#txtTotalApacheScore').val() === String(total)) {
                $('#txtPredictedDeathPercent').val(parseFloat(result.d));
            }
        }
    });
}

$(document).on('change', '.ScoreSelectControlClass', CalcTotal);

$(document).on('click', '#btPrint', function () {
    $('#divPrintPtNo').remove();
    $('#SummaryDiv').prepend($('<div id="divPrintPtNo" />').text('Patient No: ' + Pt_No));
    window.print();
});

$(function () {
    var chosen = $('.ScoreSelectControlClass').filter(function () { return this.selectedIndex > 0; });
    if ($('#txtTotalApacheScore').val() === '' && chosen.length > 0) {
        CalcTotal();
    }
});
