// Stand-in for RGraph.common.tooltips.js (RGraph chart library): with the tooltips option, the
// text tooltips[k] is shown beside the pointer near point k of the chart (points counted through
// all its series in order).
var RGraph = window.RGraph || {};

RGraph.installTooltips = function (obj) {
    var box = document.createElement('div');
    box.style.cssText = 'position:absolute;display:none;pointer-events:none;z-index:10;background:#ffffe0;' +
                        'border:1px solid #888;padding:1px 4px;font:8pt Verdana';
    document.body.appendChild(box);
    obj.canvas.addEventListener('mousemove', function (e) {
        var r = obj.canvas.getBoundingClientRect(), k = 0, found = -1, best = 36;
        var mx = (e.clientX - r.left) * obj.canvas.width / r.width, my = (e.clientY - r.top) * obj.canvas.height / r.height;
        obj.coords.forEach(function (pts) {
            pts.forEach(function (p) {
                var d = p ? (p[0] - mx) * (p[0] - mx) + (p[1] - my) * (p[1] - my) : best;
                if (d < best && obj.options.tooltips[k] !== undefined) { best = d; found = k; }
                k++;
            });
        });
        if (found < 0) { box.style.display = 'none'; return; }
        box.textContent = obj.options.tooltips[found];
        box.style.left = (e.pageX + 10) + 'px';
        box.style.top = (e.pageY - 22) + 'px';
        box.style.display = 'block';
    });
    obj.canvas.addEventListener('mouseleave', function () { box.style.display = 'none'; });
};
