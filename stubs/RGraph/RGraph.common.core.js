// Stand-in for RGraph.common.core.js of the RGraph chart library, which no package registry serves.
// Only what mivobex's statistics pages (generale.html, batt.html) call, drawn with the canvas 2D
// context: shared options, scale, grid, axes, labels and text. The charts are in the other files.
var RGraph = window.RGraph || {};
RGraph.Drawing = RGraph.Drawing || {};

RGraph.defaults = {
    gutterLeft: 25, gutterRight: 25, gutterTop: 25, gutterBottom: 25,
    textSize: 10, textFont: 'Arial', textColor: 'black',
    colors: ['red', 'green', 'blue', 'orange', 'magenta', 'black'],
    linewidth: 1, ymin: 0, ymax: null,
    labels: [], ylabels: true, ylabelsCount: 5, scaleDecimals: 0, scaleThousand: ',',
    unitsPre: '', unitsPost: '',
    noaxes: false, noxaxis: false, noyaxis: false, axisColor: 'black',
    backgroundGrid: true, backgroundGridHlines: true, backgroundGridVlines: true, backgroundGridBorder: true,
    backgroundGridAutofitNumhlines: 5, backgroundGridAutofitNumvlines: 20, backgroundGridColor: '#ddd',
    shadow: false, shadowColor: 'rgba(0,0,0,0.5)', shadowOffsetx: 2, shadowOffsety: 2, shadowBlur: 3,
    key: null, keyColors: null, keyPositionX: null, keyPositionY: null, keyTextSize: null,
    tooltips: null
};

// The given options over the defaults; unknown names are kept and do nothing
RGraph.options = function (defaults, given) {
    var o = {}, k;
    for (k in defaults) o[k] = defaults[k];
    for (k in (given || {})) o[k] = given[k];
    return o;
};

// Canvas, context and options of a chart or drawing object
RGraph.setup = function (obj, id, defaults, given) {
    obj.id = id;
    obj.canvas = document.getElementById(id);
    obj.context = obj.canvas.getContext('2d');
    obj.options = RGraph.options(defaults, given);
};

RGraph.number = function (v, o) {
    var parts = Number(v).toFixed(o.scaleDecimals || 0).split('.');
    parts[0] = parts[0].replace(/\B(?=(\d{3})+(?!\d))/g, o.scaleThousand);
    return (o.unitsPre || '') + parts.join('.') + (o.unitsPost || '');
};

RGraph.text = function (ctx, x, y, text, size, font, color, halign, valign) {
    ctx.save();
    ctx.font = size + 'pt ' + font;
    ctx.fillStyle = color;
    ctx.textAlign = halign || 'left';
    ctx.textBaseline = valign || 'middle';
    ctx.fillText(text, x, y);
    ctx.restore();
};

// Drawing area inside the gutters
RGraph.area = function (obj) {
    var o = obj.options, c = obj.canvas;
    return {x: o.gutterLeft, y: o.gutterTop,
            w: c.width - o.gutterLeft - o.gutterRight, h: c.height - o.gutterTop - o.gutterBottom};
};

// Top of the scale: ymax, else the data's largest value rounded up
RGraph.scaleMax = function (obj, values) {
    if (obj.options.ymax !== null && obj.options.ymax !== undefined) return obj.options.ymax;
    var m = Math.max.apply(null, values.filter(function (v) { return typeof v === 'number'; }).concat([obj.options.ymin + 1]));
    var step = Math.pow(10, Math.floor(Math.log(m) / Math.LN10));
    return Math.ceil(m / step) * step;
};

RGraph.valueToY = function (obj, v) {
    var a = RGraph.area(obj), min = obj.options.ymin;
    return a.y + a.h - (v - min) / (obj.max - min) * a.h;
};

RGraph.drawGrid = function (obj) {
    var o = obj.options, a = RGraph.area(obj), ctx = obj.context, i, p;
    if (!o.backgroundGrid) return;
    ctx.save();
    ctx.strokeStyle = o.backgroundGridColor;
    ctx.lineWidth = 1;
    ctx.beginPath();
    for (i = 1; o.backgroundGridHlines && i < o.backgroundGridAutofitNumhlines; i++) {
        p = Math.round(a.y + a.h * i / o.backgroundGridAutofitNumhlines) + 0.5;
        ctx.moveTo(a.x, p); ctx.lineTo(a.x + a.w, p);
    }
    for (i = 1; o.backgroundGridVlines && i < o.backgroundGridAutofitNumvlines; i++) {
        p = Math.round(a.x + a.w * i / o.backgroundGridAutofitNumvlines) + 0.5;
        ctx.moveTo(p, a.y); ctx.lineTo(p, a.y + a.h);
    }
    ctx.stroke();
    if (o.backgroundGridBorder) ctx.strokeRect(a.x + 0.5, a.y + 0.5, a.w, a.h);
    ctx.restore();
};

// Axes, scale on the left and labels under the area; labelX(i, n) places label i of n
RGraph.drawAxes = function (obj, labelX) {
    var o = obj.options, a = RGraph.area(obj), ctx = obj.context, i, v;
    ctx.save();
    ctx.strokeStyle = o.axisColor;
    ctx.lineWidth = 1;
    ctx.beginPath();
    if (!o.noaxes && !o.noxaxis) { ctx.moveTo(a.x, a.y + a.h + 0.5); ctx.lineTo(a.x + a.w, a.y + a.h + 0.5); }
    if (!o.noaxes && !o.noyaxis) { ctx.moveTo(a.x - 0.5, a.y); ctx.lineTo(a.x - 0.5, a.y + a.h); }
    ctx.stroke();
    ctx.restore();
    if (o.ylabels) {
        for (i = 0; i <= o.ylabelsCount; i++) {
            v = o.ymin + (obj.max - o.ymin) * i / o.ylabelsCount;
            RGraph.text(ctx, a.x - 5, RGraph.valueToY(obj, v), RGraph.number(v, o), o.textSize, o.textFont, o.textColor, 'right');
        }
    }
    for (i = 0; i < o.labels.length; i++) {
        if (o.labels[i]) RGraph.text(ctx, labelX(i, o.labels.length), a.y + a.h + 5, o.labels[i], o.textSize, o.textFont, o.textColor, 'center', 'top');
    }
};

RGraph.shadow = function (obj) {
    var o = obj.options, ctx = obj.context;
    if (!o.shadow) return;
    ctx.shadowColor = o.shadowColor;
    ctx.shadowOffsetX = o.shadowOffsetx;
    ctx.shadowOffsetY = o.shadowOffsety;
    ctx.shadowBlur = o.shadowBlur;
};

// Key and tooltips, when their files are loaded
RGraph.finish = function (obj) {
    if (obj.options.key && RGraph.drawKey) RGraph.drawKey(obj);
    if (obj.options.tooltips && RGraph.installTooltips) RGraph.installTooltips(obj);
};
