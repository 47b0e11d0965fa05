// Helper functions that the billing pages and the scripts their code-behind registers call.

function DisableControl(id) {
    $('#' + id).prop('disabled', true);
}

function EnableControl(id) {
    $('#' + id).prop('disabled', false);
}

// The ids given to DatePick, so that dateload can put their pickers back.
var datePickIds = [];

function DatePick(id) {
    if ($.inArray(id, datePickIds) < 0) datePickIds.push(id);
    $('#' + id).datepicker();
}

// A partial postback replaces the page's controls, and with them their date pickers.
function dateload() {
    $.each(datePickIds, function (i, id) { $('#' + id).datepicker(); });
}

// Esc closes the page's window: the page opens as a dialog.
function fnEscClose(evt) {
    evt = evt || window.event;
    if ((evt.keyCode || evt.which) == 27) window.close();
}

// In the amount boxes (class RedNumericValue) only digits and one decimal point get through.
function isNotNumeric(evt) {
    evt = evt || window.event;
    var box = evt.target || evt.srcElement;
    var key = evt.which || evt.keyCode;
    if (!$(box).hasClass('RedNumericValue') || key < 32) return true;
    var ch = String.fromCharCode(key);
    if ((ch >= '0' && ch <= '9') || (ch == '.' && box.value.indexOf('.') < 0)) return true;
    if (evt.preventDefault) evt.preventDefault(); else evt.returnValue = false;
    return false;
}

// The page's own keypress handlers stop at arguments.callee.caller, which is null for a handler the
// browser calls, and a partial postback replaces the boxes they were set on: filter here, once, for all.
$(document).delegate('.RedNumericValue', 'keypress', isNotNumeric);

// Each input's autofill attribute names its browser autocomplete setting.
function enableAutoComplete() {
    $('input[autofill]').each(function () {
        $(this).attr('autocomplete', $(this).attr('autofill'));
    });
}
