*ASK Raute, Raute 45 Grad gekreuzt
45, 0,0, 0,3.5
135, 0,0, 0,3.5
