// The status page's code names the 400N-family globals Define_4100LT; they are HGM400N's Define_400N.
global using Define_4100LT = HGM400N.Define_400N;
