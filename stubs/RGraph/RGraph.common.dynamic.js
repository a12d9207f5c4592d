// Stand-in for RGraph.common.dynamic.js (RGraph chart library): the statistics page includes this file but calls nothing from it.
