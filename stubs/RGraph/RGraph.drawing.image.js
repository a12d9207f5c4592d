// Stand-in for RGraph.drawing.image.js (RGraph chart library): an image on the canvas, in the
// positional form new RGraph.Drawing.Image(id, x, y, src). draw() draws every image made for the
// same canvas (the statistics page draws one of its 24), each as soon as it is loaded.
var RGraph = window.RGraph || {};
RGraph.Drawing = RGraph.Drawing || {};
RGraph.images = RGraph.images || {};

RGraph.Drawing.Image = function (id, x, y, src) {
    RGraph.setup(this, id, {}, {});
    this.x = x;
    this.y = y;
    this.img = new Image();
    this.img.src = src;
    (RGraph.images[id] = RGraph.images[id] || []).push(this);
};

RGraph.Drawing.Image.prototype.draw = function () {
    RGraph.images[this.id].forEach(function (im) {
        var paint = function () { im.context.drawImage(im.img, im.x, im.y); };
        if (im.img.complete && im.img.naturalWidth) paint(); else im.img.addEventListener('load', paint);
    });
    return this;
};
