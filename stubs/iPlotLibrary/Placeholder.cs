namespace iPlotLibrary { }
