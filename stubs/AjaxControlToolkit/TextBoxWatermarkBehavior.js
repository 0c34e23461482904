// Client behaviour of the stand-in TextBoxWatermarkExtender: an empty, unfocused box shows the hint and its class.
Type.registerNamespace("AjaxControlToolkit");

AjaxControlToolkit.TextBoxWatermarkBehavior = function (element) {
    AjaxControlToolkit.TextBoxWatermarkBehavior.initializeBase(this, [element]);
    this._watermarkText = "";
    this._watermarkCssClass = "";
    this._shown = false;
};

AjaxControlToolkit.TextBoxWatermarkBehavior.prototype = {
    initialize: function () {
        AjaxControlToolkit.TextBoxWatermarkBehavior.callBaseMethod(this, "initialize");
        var box = this.get_element();
        $addHandlers(box, { focus: this._hide, blur: this._show }, this);
        if (document.activeElement !== box) this._show();
    },
    _show: function () {
        var box = this.get_element();
        if (box.value !== "") return;
        box.value = this._watermarkText;
        Sys.UI.DomElement.addCssClass(box, this._watermarkCssClass);
        this._shown = true;
    },
    _hide: function () {
        if (!this._shown) return;
        var box = this.get_element();
        box.value = "";
        Sys.UI.DomElement.removeCssClass(box, this._watermarkCssClass);
        this._shown = false;
    },
    get_watermarkText: function () { return this._watermarkText; },
    set_watermarkText: function (value) { this._watermarkText = value; },
    get_watermarkCssClass: function () { return this._watermarkCssClass; },
    set_watermarkCssClass: function (value) { this._watermarkCssClass = value; }
};

AjaxControlToolkit.TextBoxWatermarkBehavior.registerClass("AjaxControlToolkit.TextBoxWatermarkBehavior", Sys.UI.Behavior);
