// Stand-in for RGraph.drawing.xaxis.js (RGraph chart library): the statistics page includes this file but calls nothing from it.
