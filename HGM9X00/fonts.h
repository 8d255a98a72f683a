/* 字库: the character table of the controller fonts (an empty placeholder) */
/*
*/
