// Stand-in for RGraph.drawing.yaxis.js (RGraph chart library): a free vertical scale.
// new RGraph.Drawing.YAxis({id, x, options}).draw(): the axis at x between the top and bottom
// gutters, numticks ticks and numlabels + 1 labels from min to max, on its left side, or on its
// right side with align: 'right'.
var RGraph = window.RGraph || {};
RGraph.Drawing = RGraph.Drawing || {};

RGraph.Drawing.YAxis = function (conf) {
    RGraph.setup(this, conf.id, {
        gutterTop: 25, gutterBottom: 25, min: 0, max: 10, numticks: 10, numlabels: 5, align: 'left',
        colors: ['black'], textColor: null, textSize: 10, textFont: 'Arial',
        scaleDecimals: 0, scaleThousand: ',', unitsPre: '', unitsPost: ''
    }, conf.options);
    this.x = conf.x;
};

RGraph.Drawing.YAxis.prototype.draw = function () {
    var o = this.options, ctx = this.context, x = Math.round(this.x) + 0.5, i;
    var top = o.gutterTop, bottom = this.canvas.height - o.gutterBottom;
    var color = Array.isArray(o.colors) ? o.colors[0] : o.colors, side = o.align === 'right' ? 1 : -1;
    ctx.save();
    ctx.strokeStyle = color;
    ctx.lineWidth = 1;
    ctx.beginPath();
    ctx.moveTo(x, top);
    ctx.lineTo(x, bottom);
    for (i = 0; i <= o.numticks; i++) {
        var y = Math.round(bottom - i * (bottom - top) / o.numticks) + 0.5;
        ctx.moveTo(x, y);
        ctx.lineTo(x + side * 3, y);
    }
    ctx.stroke();
    ctx.restore();
    for (i = 0; i <= o.numlabels; i++) {
        RGraph.text(ctx, x + side * 5, bottom - i * (bottom - top) / o.numlabels,
                    RGraph.number(o.min + (o.max - o.min) * i / o.numlabels, o),
                    o.textSize, o.textFont, o.textColor || color, side < 0 ? 'right' : 'left');
    }
    return this;
};
