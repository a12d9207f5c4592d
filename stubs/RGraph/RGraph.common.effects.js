// Stand-in for RGraph.common.effects.js (RGraph chart library): the statistics page includes this file but calls nothing from it.
