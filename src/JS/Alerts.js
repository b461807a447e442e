// Messages to the user. ShowError(kind, message) shows a Warning, Error or Info message at the top
// of the page until it is clicked or the next message replaces it.
var AlertColours = { Warning: '#fff3cd', Error: '#f8d7da', Info: '#d1ecf1' };

function ShowError(kind, message) {
    var box = document.getElementById('divAlert');
    if (!box) {
        box = document.createElement('div');
        box.id = 'divAlert';
        box.onclick = function () { box.style.display = 'none'; };
        document.body.appendChild(box);
    }
    box.className = 'Alert ' + kind;
    box.style.cssText = 'position: fixed; top: 10px; left: 35%; width: 30%; padding: 8px; z-index: 1000;' +
        'cursor: pointer; border: 1px solid #999; background: ' + (AlertColours[kind] || '#eeeeee') + ';';
    box.textContent = kind + ': ' + message;
}
