// Stand-in for RGraph.line.js (RGraph chart library): the line chart of the statistics page.
// new RGraph.Line({id, data, options}).draw(); data is one series or a list of series, one value
// per point, null for a gap. A point with no neighbour is drawn as a dot.
var RGraph = window.RGraph || {};

RGraph.Line = function (conf) {
    RGraph.setup(this, conf.id, RGraph.defaults, conf.options);
    var data = conf.data || [];
    this.data = data.some(function (s) { return Array.isArray(s); }) ? data.filter(function (s) { return Array.isArray(s); }) : [data];
};

RGraph.Line.prototype.draw = function () {
    var obj = this, o = this.options, ctx = this.context, a = RGraph.area(this);
    this.max = RGraph.scaleMax(this, [].concat.apply([], this.data));
    RGraph.drawGrid(this);
    this.coords = this.data.map(function (serie, s) {
        var n = serie.length, pts = [], i, v, up = false;
        ctx.save();
        ctx.strokeStyle = ctx.fillStyle = o.colors[s % o.colors.length];
        ctx.lineWidth = o.linewidth;
        ctx.lineJoin = ctx.lineCap = 'round';
        RGraph.shadow(obj);
        ctx.beginPath();
        for (i = 0; i < n; i++) {
            v = serie[i];
            if (typeof v !== 'number' || isNaN(v)) { pts.push(null); up = false; continue; }
            pts.push([a.x + (n > 1 ? i * a.w / (n - 1) : 0), RGraph.valueToY(obj, v)]);
            if (up) ctx.lineTo(pts[i][0], pts[i][1]); else ctx.moveTo(pts[i][0], pts[i][1]);
            up = true;
        }
        ctx.stroke();
        pts.forEach(function (p, i) {
            if (p && !pts[i - 1] && !pts[i + 1]) {
                ctx.beginPath();
                ctx.arc(p[0], p[1], Math.max(o.linewidth, 1.5), 0, 2 * Math.PI);
                ctx.fill();
            }
        });
        ctx.restore();
        return pts;
    });
    RGraph.drawAxes(this, function (i, n) { return a.x + (n > 1 ? i * a.w / (n - 1) : 0); });
    RGraph.finish(this);
    return this;
};
