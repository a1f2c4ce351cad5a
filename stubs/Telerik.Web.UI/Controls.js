// Stand-in for Telerik UI for ASP.NET AJAX's client side: the tab strip and the multipage as
// ASP.NET AJAX controls, with only what the hosts tabs page uses.
Type.registerNamespace("Telerik.Web.UI");

Telerik.Web.UI.RadMultiPage = function (element) {
    Telerik.Web.UI.RadMultiPage.initializeBase(this, [element]);
};
Telerik.Web.UI.RadMultiPage.prototype = {
    // Shows the page view at index and hides the others.
    set_selectedIndex: function (index) {
        var views = this.get_element().children;
        for (var i = 0; i < views.length; i++) views[i].style.display = i === index ? "" : "none";
    }
};
Telerik.Web.UI.RadMultiPage.registerClass("Telerik.Web.UI.RadMultiPage", Sys.UI.Control);

Telerik.Web.UI.RadTabStrip = function (element) {
    Telerik.Web.UI.RadTabStrip.initializeBase(this, [element]);
};
Telerik.Web.UI.RadTabStrip.prototype = {
    initialize: function () {
        Telerik.Web.UI.RadTabStrip.callBaseMethod(this, "initialize");
        $addHandlers(this.get_element(), { click: this._onClick }, this);
        this._onLoadDelegate = Function.createDelegate(this, this._onLoad);
        Sys.Application.add_load(this._onLoadDelegate);
    },
    // Raised on the application's load, once every component on the page exists, so that the
    // OnClientLoad handler can $find the others.
    _onLoad: function () {
        Sys.Application.remove_load(this._onLoadDelegate);
        if (this.onClientLoad) window[this.onClientLoad](this, Sys.EventArgs.Empty);
    },
    _onClick: function (e) {
        var tabs = this.get_element().getElementsByTagName("li");
        for (var i = 0; i < tabs.length; i++) {
            if (tabs[i].contains(e.target)) {
                e.preventDefault();
                this.set_selectedIndex(i);
            }
        }
    },
    // Marks the tab at index selected and shows the page view at the same index.
    set_selectedIndex: function (index) {
        var tabs = this.get_element().getElementsByTagName("li");
        for (var i = 0; i < tabs.length; i++) {
            var mark = i === index ? Sys.UI.DomElement.addCssClass : Sys.UI.DomElement.removeCssClass;
            mark(tabs[i], "rtsSelected");
            mark(tabs[i].firstChild, "rtsSelected");
        }
        $find(this.multiPageID).set_selectedIndex(index);
    }
};
Telerik.Web.UI.RadTabStrip.registerClass("Telerik.Web.UI.RadTabStrip", Sys.UI.Control);
