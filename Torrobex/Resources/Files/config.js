// The emoji list: short code -> Unicode code point.
var EMOJIS = {
    ':)': 0x1F642, ':D': 0x1F600, ';)': 0x1F609, ':(': 0x1F641, ':P': 0x1F61B, ':O': 0x1F62E,
    '<3': 0x2764, ':heart:': 0x2764, ':thumbsup:': 0x1F44D, ':smile:': 0x1F604, ':joy:': 0x1F602, ':cry:': 0x1F622
};
