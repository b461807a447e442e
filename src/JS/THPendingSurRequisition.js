// The pending surgery requisition page: date boxes, the grid, the summary tiles, the status list
// and the remarks that Save sends. The page loads this file before jQuery, so jQuery is used only
// inside functions; Control(id) of Search.js finds a server control by its ID.
var TileRadios = { VVIPSUM: 'radVvip', VIPSUM: 'radVip', HPSUM: 'radHp', IPSUM: 'radIp', OPSUM: 'radOp' };
var StatusColours = { Requested: '#c05800', Acknowledged: '#008000', Cancelled: '#c00000' };

// Runs after every request: the From and To boxes take dates as dd/MM/yyyy.
function DateFunction() {
    Control('txtFdate').add(Control('txtTdate')).attr({ placeholder: 'dd/MM/yyyy', maxlength: 10, title: 'dd/MM/yyyy' });
}

// Makes the requisition grid a data table: sortable and searchable, in the order the server gave,
// on one page so that every row's status fields are posted on Save.
function SetDatatable() {
    var table = $('#tblPendingSurgeryRequisition');
    if (table.length && !$.fn.dataTable.isDataTable(table[0])) {
        table.dataTable({ paging: false, order: [], info: false });
    }
}

// Colours each row's status by its label.
function SetColor() {
    $('.txtStatus').each(function () {
        $(this).css('color', StatusColours[this.value] || '');
    });
}

// A summary tile checks its hidden radio and runs the search.
function SearchByTile(radio) {
    Control(radio).prop('checked', true);
    RunSearch();
}

function tellClickedDivTot() {
    SearchByTile('radTotal');
}

// The status list for one row's status box, from the page method LoadAjax.
function ShowStatusList(box) {
    var hidden = $(box).closest('td').find('.hidStatus');
    PageMethods.LoadAjax({ Type: 'Status', sFilter: '', CtrlId: box.id, HidCtrlId: hidden.attr('id') }, function (html) {
        var offset = $(box).offset();
        $('#DivPatDisesList').html(html).css({ position: 'absolute', left: offset.left, top: offset.top + $(box).outerHeight(), width: 'auto', background: '#ffffff' }).show();
    }, function () {
        ShowError('Error', 'Something went wrong');
    });
}

function InsertStatus(label, code, ctrlId, hidCtrlId) {
    document.getElementById(ctrlId).value = label;
    document.getElementById(hidCtrlId).value = code;
    $('#DivPatDisesList').hide();
}

// Before Save posts, the remark reaches each row whose status changed.
function CopyRemarks() {
    var remark = Control('txtremarks').val();
    $('.hidStatus').each(function () {
        var cell = $(this).closest('td');
        if (this.value !== cell.find('[id*=_hidOldStatus]').val()) {
            cell.find('.hidRemark').val(remark);
        }
    });
}

document.addEventListener('click', function (e) {
    var target = $(e.target);
    if (/_btnSave$/.test(e.target.id)) {
        CopyRemarks();
    } else if (target.hasClass('txtStatus')) {
        ShowStatusList(e.target);
    } else if (!target.closest('#DivPatDisesList').length) {
        $('#DivPatDisesList').hide();
    }
    var tile = target.closest('.SummaryMain.Type');
    for (var name in TileRadios) {
        if (tile.hasClass(name)) {
            SearchByTile(TileRadios[name]);
        }
    }
}, true);
