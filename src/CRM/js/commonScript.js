// The CRM pages' own script; jQuery and jQuery UI load before it.

// Opens a calendar on the box with the given id and puts the picked day in it in the given format,
// such as 'ddmmyyyy' for dd/mm/yyyy.
function NewCal(id, format) {
    var dateFormat = format.replace('dd', 'dd/').replace('mm', 'mm/').replace('yyyy', 'yy').replace(/\/$/, '');
    $('#' + id).datepicker({ dateFormat: dateFormat }).datepicker('show');
}

// Lets only digits and "/" (and keys that type nothing) through a key press.
function numSlashOnly(e) {
    var key = e.which || e.keyCode;
    return key < 32 || key === 47 || (key >= 48 && key <= 57);
}
