// Client script of SaleAndTaxMarking.aspx: the messages, the account look-up and the choice of an account.
// Plain JavaScript on the Microsoft Ajax library that the page's ScriptManager loads.

// Shows a message in divErrorMessage, marked by its type (Info, Warning or Error).
function ShowError(type, message) {
    var div = document.getElementById('divErrorMessage');
    div.className = type;
    div.style.color = { Info: 'green', Warning: 'darkorange', Error: 'red' }[type];
    div.innerHTML = '';
    div.appendChild(document.createTextNode(message));
}

// The Store list opens and chooses as usual.
function cmbStore_onclick() {
    return true;
}

// The account boxes of both grids, by the end of their names; rows that a postback draws anew are found
// through the events that reach the document.
var accountBox = /\$(txtPurchaseAc|txtReturnAc|txtpurchase|txtPurcgst|txtpursgst|txtpurigst|txtpurcess|txtReturn|txtRetcgst|txtRetsgst|txtRetigst|txtRetcess)$/;

function accountList() {
    var list = document.getElementById('divAccountList');
    if (!list) {
        list = document.createElement('div');
        list.id = 'divAccountList';
        list.style.cssText = 'position:absolute;display:none;background:#fff;border:1px solid #888;max-height:200px;overflow:auto;z-index:1000';
        document.body.appendChild(list);
    }
    return list;
}

// Shows the list that LoadAjax returned beside the box and keeps the box's id in hdnAttrId while it is open.
function showAccounts(box, html) {
    var list = accountList(), place = box.getBoundingClientRect();
    list.innerHTML = html;
    list.style.left = (place.left + window.pageXOffset) + 'px';
    list.style.top = (place.bottom + window.pageYOffset) + 'px';
    list.style.display = 'block';
    document.getElementById('hdnAttrId').value = box.id;
}

// Numbers the look-ups, so that only the answer to the latest one is shown.
var lookups = 0;

document.addEventListener('keyup', function (e) {
    var box = e.target;
    if (!box.name || !accountBox.test(box.name)) return;
    var lookup = ++lookups;
    Sys.Net.WebServiceProxy.invoke('SaleAndTaxMarking.aspx', 'LoadAjax', false,
        { paramData: { Type: 'Purchase', sFilter: box.value, CtrlId: box.id } },
        function (html) { if (lookup === lookups) showAccounts(box, html); });
});

// A list item's link: the description goes into the box, the code into the hidden field beside it, and the
// list closes.
function SelectPurchase(description, code, ctrlId) {
    var box = document.getElementById(ctrlId), inputs = box.parentNode.getElementsByTagName('input');
    box.value = description;
    for (var i = 0; i < inputs.length; i++) {
        if (inputs[i].type === 'hidden') inputs[i].value = code;
    }
    lookups++;
    accountList().style.display = 'none';
    document.getElementById('hdnAttrId').value = '';
}
