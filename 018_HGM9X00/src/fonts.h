/* 字库: the character table of the controller fonts (placeholder: the shipped table exists nowhere) */
/*
*/
