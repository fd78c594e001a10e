// The CRM pages' own script; jQuery and jQuery UI load before it.

// Opens a calendar on the box with the given id and puts the picked day in it in the given format:
// 'ddmmyyyy', the one the pages use, is dd/mm/yyyy (jQuery UI's 'dd/mm/yy').
function NewCal(id, format) {
    $('#' + id).datepicker({ dateFormat: { ddmmyyyy: 'dd/mm/yy' }[format] }).datepicker('show');
}

// Lets only digits and "/" (and keys that type nothing) through a key press.
function numSlashOnly(e) {
    var key = e.which || e.keyCode;
    return key < 32 || key === 47 || (key >= 48 && key <= 57);
}
