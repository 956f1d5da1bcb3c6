// The form page's script: shows the form's XML through its XSL, and gives the client back the data
// entered (SaveXmlData) or sets one value (SetXmlValue).
function parseXml(text) {
    return new DOMParser().parseFromString(text, "text/xml");
}

function reLoadXml() {
    var xml = parseXml(document.getElementById("SaveData_Xml").value);
    var xsl = parseXml(document.getElementById("Display_Xsl").value);
    var view = document.getElementById("FormView");
    var proc = new XSLTProcessor();
    proc.importStylesheet(xsl);
    view.innerHTML = "";
    view.appendChild(proc.transformToFragment(xml, document));
}

// Writes each input's value into the data node of the same name and returns the data as XML text.
function SaveXmlData() {
    var xml = parseXml(document.getElementById("SaveData_Xml").value);
    var inputs = document.querySelectorAll("input, select, textarea");
    for (var i = 0; i < inputs.length; i++) {
        var name = inputs[i].name || inputs[i].id;
        if (!name || name.indexOf("_Xml") > 0 || name.indexOf("_Xsl") > 0) continue;
        var nodes = xml.getElementsByTagName(name);
        for (var j = 0; j < nodes.length; j++) nodes[j].textContent = inputs[i].value;
    }
    var text = new XMLSerializer().serializeToString(xml);
    document.getElementById("SaveData_Xml").value = text;
    return text;
}

function SetXmlValue(path, name, value) {
    var xml = parseXml(SaveXmlData());
    var nodes = xml.getElementsByTagName(name);
    for (var j = 0; j < nodes.length; j++) nodes[j].textContent = value;
    document.getElementById("SaveData_Xml").value = new XMLSerializer().serializeToString(xml);
    reLoadXml();
}
