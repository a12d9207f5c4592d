// Stand-in for RGraph.common.key.js (RGraph chart library): the key of a chart, one row of
// coloured squares and labels at keyPositionX, keyPositionY (the statistics page puts it in the
// top gutter). Colours from keyColors, else the chart's colors.
var RGraph = window.RGraph || {};

RGraph.drawKey = function (obj) {
    var o = obj.options, ctx = obj.context, colors = o.keyColors || o.colors;
    var size = o.keyTextSize || o.textSize, box = Math.round(size * 1.3);
    var x = o.keyPositionX !== null ? o.keyPositionX : o.gutterLeft;
    var y = o.keyPositionY !== null ? o.keyPositionY : 5;
    ctx.save();
    ctx.font = size + 'pt ' + o.textFont;
    o.key.forEach(function (label, i) {
        ctx.fillStyle = colors[i % colors.length];
        ctx.fillRect(x, y, box, box);
        ctx.strokeStyle = '#666';
        ctx.strokeRect(x + 0.5, y + 0.5, box - 1, box - 1);
        RGraph.text(ctx, x + box + 4, y + box / 2, label, size, o.textFont, o.textColor);
        x += box + 4 + ctx.measureText(label).width + 12;
    });
    ctx.restore();
};
