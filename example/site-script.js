function Text1_Main_OnMouseEnter() { RollOver("Img1"); RollOver("Img2"); }
function Text1_Second_OnMouseEnter() { RollOver("Img3"); }
