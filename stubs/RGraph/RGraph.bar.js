// Stand-in for RGraph.bar.js (RGraph chart library): the bar chart of batt.html.
// new RGraph.Bar({id, data, options}).draw(); one bar per value, none for an empty slot.
var RGraph = window.RGraph || {};

RGraph.Bar = function (conf) {
    this.data = conf.data || [];
    RGraph.setup(this, conf.id, RGraph.defaults, RGraph.options({labelsAbove: false, labelsAboveSize: null, labelsAboveDecimals: 0,
                 backgroundGridAutofitNumvlines: this.data.length}, conf.options));
};

RGraph.Bar.prototype.draw = function () {
    var o = this.options, ctx = this.context, a = RGraph.area(this), n = this.data.length, i, v, x, y, bottom;
    var values = [];
    for (i = 0; i < n; i++) values.push(this.data[i]);
    this.max = RGraph.scaleMax(this, values);
    var slot = a.w / Math.max(n, 1), width = slot * 0.7;
    RGraph.drawGrid(this);
    bottom = a.y + a.h;
    this.coords = [];
    for (i = 0; i < n; i++) {
        v = this.data[i];
        if (typeof v !== 'number' || isNaN(v)) { this.coords.push(null); continue; }
        x = a.x + i * slot + (slot - width) / 2;
        y = Math.max(RGraph.valueToY(this, v), a.y);
        ctx.save();
        ctx.fillStyle = o.colors[0];
        RGraph.shadow(this);
        ctx.fillRect(x, y, width, bottom - y);
        ctx.restore();
        this.coords.push([x + width / 2, y]);
        if (o.labelsAbove) {
            RGraph.text(ctx, x + width / 2, y - 3, Number(v).toFixed(o.labelsAboveDecimals), o.labelsAboveSize || o.textSize, o.textFont, o.textColor, 'center', 'bottom');
        }
    }
    RGraph.drawAxes(this, function (i) { return a.x + (i + 0.5) * slot; });
    RGraph.finish(this);
    return this;
};
