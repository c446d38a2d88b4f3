// 杭・補強の形状（pir_si.js の init から呼ばれる）
// 長さは m×100。延長方向 x は画面の -X、高さは Y、幅方向（杭位置 Y_Kui）は Z に置く。
// 杭は原点（杭頭）から軸に沿って下へ伸ばし、傾斜角 kak（度）で X 軸まわりに回す。

// 種別コード毎の色
function pile_color(no) {
  var colors = [0x4060a0, 0x607080, 0x806040, 0x408060, 0x8060a0, 0xa06040];
  if (no == 10) return 0xd08020; // 補強（防食）
  if (no == 11) return 0xc03030; // 補強（鋼板）
  return colors[Math.abs(Math.round(no)) % colors.length];
}

// 杭頭から s1〜s2 の区間の円柱（径 D）
function pile_part(D, s1, s2, no) {
  var len = s2 - s1;
  var mesh = new THREE.Mesh(new THREE.CylinderGeometry(D / 2, D / 2, len, 24),
    new THREE.MeshLambertMaterial({ color: pile_color(no) }));
  mesh.position.y = -(s1 + s2) / 2;
  return mesh;
}

// 杭頭を (x, y, z) に置き、軸を kak 度傾ける
function pile_set(obj, kak, x, y, z) {
  obj.rotation.x = kak * Math.PI / 180;
  obj.position.set(-x, y, z);
  return obj;
}

// 杭：杭頭から L2 まで厚 t0・種別 k0、L2 から koi_L + L1 まで厚 t1・種別 k1。
// 厚 0 の区間は描かない。L2 = 0（変化点なし）は全長を 1 本で描く。
function set_create_pile(D, t0, t1, koi_L, L1, L2, kak, k0, k1, x, y, z) {
  var pile = new THREE.Group();
  if (L2 > 0) {
    if (t0 > 0) pile.add(pile_part(D, 0, L2, k0));
    if (t1 > 0) pile.add(pile_part(D, L2, koi_L + L1, k1));
  } else {
    pile.add(pile_part(D, 0, koi_L + L1, t0 > 0 ? k0 : k1));
  }
  return pile_set(pile, kak, x, y, z);
}

// 補強：杭頭から koi_L + hyoko の位置より長さ len、外径 D
function set_create_HKY(D, t, koi_L, hyoko, len, kak, no, x, y, z) {
  var hky = new THREE.Group();
  hky.add(pile_part(D, koi_L + hyoko, koi_L + hyoko + len, no));
  return pile_set(hky, kak, x, y, z);
}
