// The search boxes: "Search [Alt+R]" and Enter in a box run the search that the page's hidden
// BTNprocessSearch button posts; the Search By list switches the ID box between Patient ID and IP #.
// The page loads this file before jQuery, so jQuery is used only inside the handlers.
function Control(id) {
    return $('[id$=_' + id + ']');
}

function RunSearch() {
    Control('BTNprocessSearch').click();
}

document.addEventListener('click', function (e) {
    if (/_btnSearch$/.test(e.target.id)) {
        e.preventDefault();
        e.stopPropagation();
        RunSearch();
    }
}, true);

document.addEventListener('keydown', function (e) {
    if (e.keyCode === 13 && /(^| )Search( |$)/.test(e.target.className) && e.target.tagName === 'INPUT') {
        e.preventDefault();
        RunSearch();
    }
}, true);

document.addEventListener('change', function (e) {
    if (/_cmbWiseSelection$/.test(e.target.id)) {
        Control('txtID').attr('placeholder', e.target.value === 'IP' ? 'IP #' : 'Patient ID');
    }
});
