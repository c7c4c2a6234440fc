// The two window openers the pages' menus and title panels call (menuDefault, menu*.ascx.vb, SunTitlePanel,
// SessionEcoSun). The pages read Oid (the record), ParentOid and Member (the record a new one or a list belongs to),
// Command and Param from the query string.

// The value of a query-string parameter of this page ('' when it has none).
function ParameterStranky(meno) {
    var m = new RegExp('[?&]' + meno + '=([^&]*)').exec(window.location.search);
    return m ? decodeURIComponent(m[1]) : '';
}

// The record the page shows: the grid's focused row where the grid's client object has one, else the page's Oid.
function OidStranky() {
    if (window.grid && grid.GetFocusedRowIndex && grid.GetRowKey) {
        var kluc = grid.GetRowKey(grid.GetFocusedRowIndex());
        if (kluc) return kluc;
    }
    return ParameterStranky('Oid');
}

// OpenWindow(stranka, novy, member): opens stranka in a new window. novy = 1: a new record, belonging to this page's
// record (ParentOid, Member) where there is one; else the record (Oid) itself, or a list of the records whose member
// is this page's record (Member). A member starting with '&' is a query string of its own (&Param=...).
function OpenWindow(stranka, novy, member) {
    var oid = OidStranky();
    var url = stranka + (stranka.indexOf('?') < 0 ? '?' : '&');
    if (member && member.charAt(0) == '&') {
        url += 'Oid=' + encodeURIComponent(oid) + member;
    } else if (novy == 1) {
        if (oid) url += 'ParentOid=' + encodeURIComponent(oid) + '&';
        url += 'Member=' + encodeURIComponent(member || ParameterStranky('Member'));
    } else {
        url += 'Oid=' + encodeURIComponent(oid);
        if (member) url += '&Member=' + encodeURIComponent(member);
    }
    window.open(url, '_blank');
}

// OpenWindowVezba(stranka, novy, oid, command): a new record tied to this page's record: ParentOid ('?' is this page's
// record) and Command (VazbaOrg, VazbaPrev, VazbaZar ...), which the edit template's SetNewObject reads. Called with
// three arguments, the third is the query string to add (&Command=...&MainOid=...).
function OpenWindowVezba(stranka, novy, oid, command) {
    var url = stranka + (stranka.indexOf('?') < 0 ? '?' : '&');
    if (command === undefined) {
        url += (oid || '').replace(/^&/, '');
    } else {
        url += 'ParentOid=' + encodeURIComponent(oid == '?' ? OidStranky() : oid) + '&Command=' + encodeURIComponent(command);
    }
    window.open(url, '_blank');
}
