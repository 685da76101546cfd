/* Blank placeholder: the display font table (fonts.h) the program reads at start is not part of the source. */
